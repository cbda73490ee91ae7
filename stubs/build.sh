#!/bin/sh
# Builds the VZones / user32 / winmm stand-ins from vzdapi.c into this folder.
# Run the card with LD_LIBRARY_PATH pointing here.
set -e
cd "$(dirname "$0")"
for lib in vzdapi vzdapiold user32 winmm; do
    gcc -shared -fPIC -O2 -Wall -o "lib$lib.so" vzdapi.c
done
