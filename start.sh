#!/usr/bin/env bash
# The start command: builds if needed, starts the stand-in board under socat at /dev/ttyUSB0 (or
# the path given as $1), then runs the program under Mono on the display in $DISPLAY with the
# serial adapter library preloaded. The board ends when the window closes.
set -euo pipefail
cd "$(dirname "$0")"
port="${1:-/dev/ttyUSB0}"
./build.sh
socat "PTY,link=$port,raw,echo=0,ignoreeof" \
  EXEC:"mono stubs/Board/bin/Debug/net48/Board.exe stubs/Board/inputs.txt" &
board=$!
trap 'kill $board 2>/dev/null' EXIT
while [ ! -e "$port" ]; do kill -0 "$board"; sleep 0.1; done
LD_PRELOAD="$PWD/stubs/SerialAdapter/libptyserial.so" mono src/bin/Debug/net48/adcStream.exe
