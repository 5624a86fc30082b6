#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono in a virtual X display.
set -uo pipefail
cd "$(dirname "$0")"
dotnet build App.Tests.vbproj -nologo -v q || exit 1
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
MONO_IOMAP=all xvfb-run -a mono "$runner" bin/Debug/net48/App.Tests.dll -noshadow | tee /tmp/xunit.out
rc=${PIPESTATUS[0]}
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*' /tmp/xunit.out | tail -1 |
  awk -F'[:,] *' '{print ($2-$4-$6) " passed, " ($4+$6) " failed"}'
exit $rc
