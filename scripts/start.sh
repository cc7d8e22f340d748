#!/usr/bin/env bash
# Builds the program and starts it (under Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build src -nologo -v q
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Debug/net48/AppUi.exe
else
  xvfb-run -a mono src/bin/Debug/net48/AppUi.exe
fi
