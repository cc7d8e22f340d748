#!/usr/bin/env bash
# Builds the program and the tests, then runs all tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/AppUi.Tests -nologo -v q
export MONO_IOMAP=all
packages="${NUGET_PACKAGES:-${HOME:-/root}/.nuget/packages}"
out=$(mktemp)
status=0
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/AppUi.Tests/bin/Debug/net48/AppUi.Tests.dll -parallel none | tee "$out" || status=$?
# The summary as one plain line: "tests: N passed, N failed".
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out" |
  while read -r total errors failed skipped; do
    echo "tests: $((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
  done
rm -f "$out"
exit "$status"
