#!/bin/sh
# Builds the C# launcher's stand-ins into OUT (default stubs/launcher/bin) in the layout that the
# launcher's paths expect; the launcher exe goes into OUT/program beside them:
#   OUT/program/libNeacInterface.so, libkernel32.so, the game stand-in and the config file;
#   OUT/tool/ the repair tool stand-in (the launcher looks for it in ../tool);
#   OUT/www/base/game/PLATFORM/ the folder that python3 -m http.server serves random.txt from.
# Usage: stubs/launcher/build.sh [OUT [PORT [PLATFORM]]]   PORT (default 8765) goes into mainUrl.
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
OUT=${1:-$HERE/bin} PORT=${2:-8765} PLATFORM=${3:-pc}
mkdir -p "$OUT/program/NarakaBladepoint_Data/StreamingAssets" "$OUT/tool" "$OUT/www/base/game/$PLATFORM"
gcc -O2 -Wall -shared -fPIC -o "$OUT/program/libNeacInterface.so" "$HERE/neac_interface.c"
gcc -O2 -Wall -shared -fPIC -o "$OUT/program/libkernel32.so" "$HERE/kernel32.c"
gcc -O2 -Wall -o "$OUT/program/NarakaBladepoint.exe" "$HERE/game.c"
gcc -O2 -Wall -o "$OUT/tool/LootHoarder.exe" "$HERE/repair_tool.c"
python3 "$HERE/make_config.py" "$OUT/program/NarakaBladepoint_Data/StreamingAssets/GameInit" "$PORT" "$PLATFORM"
