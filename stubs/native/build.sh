#!/bin/sh
# Builds the native stand-ins (kernel32, pseudo-terminal modem lines) with gcc.
# Usage: stubs/native/build.sh [output dir]   (default: this folder)
set -e
here=$(cd "$(dirname "$0")" && pwd)
out=${1:-$here}
mkdir -p "$out"
gcc -O2 -Wall -shared -fPIC -Wl,-soname,libkernel32.so -o "$out/libkernel32.so" "$here/kernel32.c"
gcc -O2 -Wall -shared -fPIC -o "$out/libptymodem.so" "$here/modemlines.c" -ldl -lpthread
