#!/usr/bin/env bash
# The start command: builds if needed, then runs the program under Mono on the display in $DISPLAY.
set -euo pipefail
cd "$(dirname "$0")"
./build.sh
mono src/bin/Debug/net48/adcStream.exe
