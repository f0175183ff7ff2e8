#!/bin/sh
# Builds the program and its stand-ins, makes the serial line (a pty pair: COM1 in the program's
# folder, the decoder stand-in on the other end) and starts the program from its output folder
# on the X display named by DISPLAY. Each line typed here is sent to the program by the decoder
# stand-in as a scanned bar code. DECODER_MEMORY names the decoder's memory file; stubs/ is on
# PATH for the help viewer stand-in.
set -e
top=$(cd "$(dirname "$0")" && pwd)
out="$top/src/bin/Debug/net48"
dotnet build "$top/src/KS64Util.vbproj" -nologo -v q
dotnet build "$top/stubs/decoder/Decoder.vbproj" -nologo -v q -o "$out/decoder"
sh "$top/stubs/build.sh" "$out"
export DECODER_MEMORY="${DECODER_MEMORY:-$out/decoder-memory.txt}"
[ -f "$DECODER_MEMORY" ] || printf '%s\n' 4710012345678 CODE39-ABC "KS64 TEST RECORD" > "$DECODER_MEMORY"
cd "$out"
rm -f COM1 DEVICE
socat pty,raw,echo=0,link=COM1 pty,raw,echo=0,link=DEVICE &
line=$!
while [ ! -e COM1 ] || [ ! -e DEVICE ]; do sleep 0.1; done
exec 3<&0
mono decoder/Decoder.exe DEVICE "$DECODER_MEMORY" <&3 &
decoder=$!
trap 'kill $decoder $line 2>/dev/null' EXIT
PATH="$top/stubs:$PATH" MONO_IOMAP=all LD_PRELOAD="$out/libptyshim.so" mono KS64Util.exe
