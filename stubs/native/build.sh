#!/bin/sh
# Builds the native stand-ins for the Windows DLLs into OUTDIR, the program's output folder,
# under the names Mono loads there: libkernel32.so (through the dllmap in App.config),
# libuser32.so, libwinmm.so, libdmm_volume.so. Needs gcc and libx11-dev.
set -e
out=${1:?usage: build.sh OUTDIR}
src=$(dirname "$0")
mkdir -p "$out"
gcc -shared -fPIC -O2 -Wall -o "$out/libkernel32.so" "$src/kernel32.c"
gcc -shared -fPIC -O2 -Wall -o "$out/libuser32.so" "$src/user32.c" -lX11
gcc -shared -fPIC -O2 -Wall -o "$out/libwinmm.so" "$src/winmm.c"
gcc -shared -fPIC -O2 -Wall -o "$out/libdmm_volume.so" "$src/dmm_volume.c"
