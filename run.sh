#!/usr/bin/env bash
# Starts LAM500 under Mono. The program names its files C:\LAM500\X; under Mono on Linux each is
# one file of that literal name in the working folder. So the shipped data folder LAM500/ is laid
# out in work/ (or $LAM500_WORK) under those names, keeping what is already there, and the program
# is started in that folder. Build it first: dotnet build src/LAM500.vbproj -c Release
set -e
here="$(cd "$(dirname "$0")" && pwd)"
work="${LAM500_WORK:-$here/work}"
mkdir -p "$work"
for f in "$here"/LAM500/*; do
  dest="$work/C:\\LAM500\\$(basename "$f")"
  if [ -d "$f" ]; then
    mkdir -p "$dest"
    for g in "$f"/*; do [ -e "$dest/$(basename "$g")" ] || cp "$g" "$dest/"; done
  elif [ ! -e "$dest" ]; then
    cp "$f" "$dest"
  fi
done
cd "$work"
exec mono "$here/src/bin/Release/net48/LAM500.exe" "$@"
