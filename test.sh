#!/usr/bin/env bash
# Builds the three programs, the stand-ins and the tests, then runs every test under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build suite.slnx -nologo -v q
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all
# the lab's locale: dates read and written as dd-MM-yyyy
export LANG=en_IN.UTF-8
status=0
for dll in tests/*/bin/Debug/net48/*Tests.dll tests/*/bin/Debug/net48/*Tests.exe; do
  (cd "$(dirname "$dll")" && timeout 900 xvfb-run -a mono "$runner" "$(basename "$dll")" -parallel none -noshadow) || status=1
done
exit $status
