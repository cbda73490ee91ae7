#!/bin/sh
# Builds the VZones stand-in and every part, then runs all the tests against the stand-in.
set -e
cd "$(dirname "$0")"
sh stubs/build.sh
for project in \
        001_SlingoCard/src/SlingoCard.csproj \
        002_MiniSlingoCardBRILEVIO/src/MiniSlingoCardBRILEVIO.csproj \
        003_MiniSlingoCard/src/MiniSlingoCard.vbproj \
        004_SlingoCardBRILEVIO/src/SlingoCardBRILEVIO.vbproj; do
    dotnet build -nologo -v q "$project"
done
LD_LIBRARY_PATH="$PWD/stubs${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
MONO_IOMAP=all
FONTCONFIG_FILE="$PWD/stubs/fonts.conf"
export LD_LIBRARY_PATH MONO_IOMAP FONTCONFIG_FILE
for tests in tests/*/*.*proj; do
    xvfb-run -a dotnet test -nologo "$tests"
done
