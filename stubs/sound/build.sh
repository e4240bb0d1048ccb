#!/bin/sh
# Builds the native sound stand-ins into out/: libwinmm.so (winmm.c) and libmsacm32.so (msacm32.c, also named
# libMsacm32.so, NAudio's other spelling). Needs gcc and Debian's libmpg123-dev.
# Use: LD_LIBRARY_PATH=<this folder>/out mono Program.exe
set -e
cd "$(dirname "$0")"
mkdir -p out
CFLAGS="-O2 -Wall -Wextra -shared -fPIC -fvisibility=hidden"
gcc $CFLAGS -Wl,-z,nodelete -o out/libwinmm.so winmm.c -lpthread -lm -ldl
gcc $CFLAGS $(pkg-config --cflags libmpg123) -o out/libmsacm32.so msacm32.c $(pkg-config --libs libmpg123)
ln -sf libmsacm32.so out/libMsacm32.so
