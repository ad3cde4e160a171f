#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs all tests under Mono and Xvfb.
# Ends with the line "N passed, N failed"; exits non-zero on any failure.
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Sahne.Tests.vbproj -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all LANG=de_DE.UTF-8 LC_ALL=de_DE.UTF-8
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/Sahne.Tests.dll -noshadow -parallel none -nologo "$@" 2>&1 | tee /tmp/sahne-tests.log
rc=${PIPESTATUS[0]}
set -e
zahl() { grep -ao "$1: [0-9]*" /tmp/sahne-tests.log | tail -1 | grep -o "[0-9]*" || echo 0; }
total=$(zahl Total); failed=$(zahl Failed); errors=$(zahl Errors); skipped=$(zahl Skipped)
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
exit $rc
