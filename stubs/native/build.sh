#!/bin/bash
# Builds the native device stand-ins (libcoredll.so, libSysIOAPI.so, libUniServer.so,
# libUSI.so) into build/ at the repository root. Usage: bash stubs/native/build.sh
# Needs gcc and the Debian packages libx11-dev and libxtst-dev (for keybd_event).
set -e
src="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
out="$(cd "$src/../.." && pwd)/build"
mkdir -p "$out"
cc="gcc -std=c99 -Wall -Wextra -O2 -shared -fPIC"

$cc -Wl,-soname,libcoredll.so -o "$out/libcoredll.so" "$src/coredll.c" -lX11 -lXtst -pthread
$cc -Wl,-soname,libSysIOAPI.so -o "$out/libSysIOAPI.so" "$src/SysIOAPI.c"
$cc -Wl,-soname,libUniServer.so -o "$out/libUniServer.so" "$src/UniServer.c"
# libUSI.so posts through libcoredll.so's message queue, found beside it.
$cc -Wl,-soname,libUSI.so -o "$out/libUSI.so" "$src/USI.c" \
    -L"$out" -lcoredll -Wl,-rpath,'$ORIGIN' -pthread
