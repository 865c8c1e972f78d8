#!/usr/bin/env bash
# Builds the three programs, the stand-ins and the tests, then runs every test under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build suite.slnx -nologo -v q
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all
# the lab's locale: dates read and written as dd-MM-yyyy
export LANG=en_IN.UTF-8
# the programs' user settings start anew each run
export XDG_DATA_HOME=$(mktemp -d)
# and so do Mono's per-user files (~/.mono): the file dialog's last folder and the registry
export HOME=$(mktemp -d)
status=0
log=$(mktemp)
for dll in tests/*/bin/Debug/net48/*Tests.dll tests/*/bin/Debug/net48/*Tests.exe; do
  (cd "$(dirname "$dll")" && timeout 900 xvfb-run -a -s "-screen 0 1400x950x24" mono "$runner" "$(basename "$dll")" -parallel none -noshadow) | tee -a "$log" || status=1
done
# one closing line for all the test assemblies
awk '/Total: [0-9]+, Errors/ {gsub(",",""); t+=$3; e+=$5; f+=$7} END {print t-e-f " passed, " e+f " failed"}' "$log"
exit $status
