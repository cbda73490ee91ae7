#!/bin/sh
# Starts one part against the VZones stand-in: ./start.sh 001 (or 002, 003, 004).
# The current folder is the VZones world (chat.txt, avatars.txt, ...) unless VZONES_DIR names
# another; the card keeps its settings and pictures there too.
set -e
top=$(cd "$(dirname "$0")" && pwd)
src=$(echo "$top/$1"_*/src)
sh "$top/stubs/build.sh"
dotnet build -nologo -v q "$src"
LD_LIBRARY_PATH="$top/stubs${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}" MONO_IOMAP=all FONTCONFIG_FILE="$top/stubs/fonts.conf" exec mono "$src"/bin/Debug/net48/*.exe
