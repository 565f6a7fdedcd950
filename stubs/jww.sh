#!/usr/bin/env bash
# Stand-in for the jww CAD host (the CAD itself is not rebuilt): lays out a work folder as the CAD's
# external transformation does, starts App.exe there under Mono, and prints JWC_TEMP.txt at the end.
#   stubs/jww.sh [work folder]     (default: work/ in the project root; needs a display, or xvfb-run -a)
set -e
here=$(cd "$(dirname "$0")" && pwd)
build="$here/../src/bin/Debug/net48"
work=${1:-$here/../work}
mkdir -p "$work"
cp "$build"/*.exe "$build"/*.config "$build"/*.dll "$work"/
cp -n "$build"/*.dat "$work"/ || true          # the settings saved by an earlier run stay
cp "$here/JWC_TEMP.txt" "$work/JWC_TEMP.txt"      # what the CAD writes ...
cp "$here/JWC_TEMP.txt" "$work/JWC_TEMP_Copy.txt" # ... and what its batch copies
cd "$work"
# the CAD runs on a Japanese system: ja_JP culture (code page 932 for Asc), files in UTF-8
LANG=ja_JP.UTF-8 MONO_IOMAP=all mono App.exe || true
echo "== JWC_TEMP.txt, as the CAD would read it =="
cat JWC_TEMP.txt
