#!/usr/bin/env bash
# Builds the program and the tests, then runs all tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/AppUi.Tests -nologo -v q
export MONO_IOMAP=all
xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe \
  tests/AppUi.Tests/bin/Debug/net48/AppUi.Tests.dll -parallel none
