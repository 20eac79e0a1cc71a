#!/bin/bash
# Start command of the C# launcher against its stand-ins: builds the launcher and the stand-ins
# (into stubs/launcher/bin), lays the launcher exe beside the stand-ins, serves random.txt on
# 127.0.0.1 and runs the launcher with mono until it ends (Ctrl-C, or by itself at its first timer
# check after the game stand-in is ended); then stops the server.
# Usage: stubs/launcher/run.sh [RATE|down]   serves random.txt as [RATE] (default 100);
#        down serves nothing. PORT (default 8765) sets the server's port.
cd "$(dirname "$0")/../.." || exit 1
OUT=stubs/launcher/bin PORT=${PORT:-8765} RATE=${1:-100}
dotnet build -nologo -v q src/StartGame/StartGame.csproj || exit 1
stubs/launcher/build.sh "$OUT" "$PORT" || exit 1
cp src/StartGame/bin/Debug/net48/* "$OUT/program/"
if [ "$RATE" != down ]; then
    echo "[$RATE]" > "$OUT/www/base/game/pc/random.txt"
    python3 -m http.server --bind 127.0.0.1 "$PORT" --directory "$OUT/www" & SERVER=$!
    trap 'kill $SERVER' EXIT
    sleep 1
fi
cd "$OUT/program" && mono GameLauncher.exe
