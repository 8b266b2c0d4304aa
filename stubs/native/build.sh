#!/usr/bin/env bash
# Builds each native stand-in here (NAME.c) into OUTDIR/libNAME.so, where mono's DllImport finds it.
set -e
out=${1:?usage: build.sh OUTDIR}
here=$(dirname "$0")
mkdir -p "$out"
for c in "$here"/*.c; do
  lib="$out/lib$(basename "$c" .c).so"
  [ "$lib" -nt "$c" ] || gcc -shared -fPIC -O2 -o "$lib" "$c"
done
