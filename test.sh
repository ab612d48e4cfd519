#!/usr/bin/env bash
# The test command: builds, then runs the xunit tests in tests/ under Mono inside Xvfb, with the
# serial adapter library preloaded. Exits non-zero on any failure.
set -euo pipefail
cd "$(dirname "$0")"
./build.sh
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
xvfb-run -a env LD_PRELOAD="$PWD/stubs/SerialAdapter/libptyserial.so" \
  mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/Tests.dll -parallel none
