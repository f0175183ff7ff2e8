#!/bin/sh
# Builds the program and its native stand-ins, then starts it from its output folder on the X
# display named by DISPLAY.
set -e
top=$(cd "$(dirname "$0")" && pwd)
out="$top/src/bin/Debug/net48"
dotnet build "$top/src/KS64Util.vbproj" -nologo -v q
sh "$top/stubs/build.sh" "$out"
cd "$out"
MONO_IOMAP=all exec mono KS64Util.exe
