#!/usr/bin/env bash
# Installs what is missing (Mono with Windows Forms, Xvfb, socat, gcc), then builds the program,
# the stand-ins and the tests with one `dotnet build`, and the serial adapter library with gcc.
set -euo pipefail
cd "$(dirname "$0")"
missing=$(for p in mono-devel libmono-system-windows-forms4.0-cil xvfb xauth socat gcc libc6-dev; do
  dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  sudo=; [ "$(id -u)" = 0 ] || sudo=sudo
  $sudo apt-get update
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y --no-install-recommends $missing
fi
dotnet build
gcc -Wall -O2 -shared -fPIC -o stubs/SerialAdapter/libptyserial.so stubs/SerialAdapter/ptyserial.c -ldl
