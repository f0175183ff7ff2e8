#!/bin/sh
# Builds the native stand-ins into the folder given ($1): kernel32, the port-I/O driver and the
# serial-line shim.
set -e
here=$(cd "$(dirname "$0")" && pwd)
gcc -shared -fPIC -O2 -o "$1/libkernel32.so" "$here/kernel32.c" -ldl
gcc -shared -fPIC -O2 -o "$1/InpOutx64.dll" "$here/inpout.c"
cp "$1/InpOutx64.dll" "$1/InpOut32.dll"
gcc -shared -fPIC -O2 -o "$1/libptyshim.so" "$here/ptyshim.c" -ldl
