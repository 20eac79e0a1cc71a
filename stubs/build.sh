#!/bin/sh
# Builds the native stand-ins of stubs/ into stubs/bin.
set -e
cd "$(dirname "$0")"
mkdir -p bin
gcc -shared -fPIC -O2 -o bin/libwinmm.so winmm.c
