#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono (needs Firebird and a DISPLAY).
set -o pipefail
cd "$(dirname "$0")"
dotnet build -nologo -v q tests/TaxiTests/TaxiTests.vbproj || exit 1
export MONO_IOMAP=all
timeout 1500 mono --debug ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
  tests/TaxiTests/bin/Debug/net48/TaxiTests.dll -parallel none -noshadow "$@" | tee /tmp/xunit.out
# The runner's summary is the verdict: Mono may still complain while it unloads the test domain.
summary=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/xunit.out)
[ -n "$summary" ] || { echo "0 passed, 1 failed"; exit 1; }
read t e f s <<< "$summary"
echo "$((t - f - s)) passed, $((f + e)) failed, $s skipped"
[ $((f + e)) -eq 0 ]
