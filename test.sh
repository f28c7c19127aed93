#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -v q
export MONO_IOMAP=all
packages=$(dotnet nuget locals global-packages --list | sed "s/^global-packages: //")
runner="$packages/nunit.consolerunner/3.22.0/tools/nunit3-console.exe"
set +e
xvfb-run -a mono "$runner" tests/bin/Debug/net48/Tests.dll --inprocess --noresult | tee /tmp/nunit.out
rc=${PIPESTATUS[0]}
set -e
sed -n 's/.*Test Count: [0-9]*, Passed: \([0-9]*\), Failed: \([0-9]*\).*/\1 passed, \2 failed/p' /tmp/nunit.out
exit $rc
