#!/bin/bash
# Builds the program and its tests, starts the serial stand-in (stubs/serial.sh), runs every test
# under Xvfb, stops the stand-in and prints "N passed, N failed"; exits non-zero when one fails.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -nologo -v q
pids=$(stubs/serial.sh)
trap 'kill $pids' EXIT
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe
set +e
xvfb-run -a -s "-screen 0 1024x768x24" env LD_PRELOAD="$PWD/stubs/ptyioctl.so" \
    mono "$runner" tests/bin/Debug/net48/Tests.dll --noresult --labels=Before 2>&1 | grep -v gdip_ | tee /tmp/test-run.log
status=${PIPESTATUS[0]}
summary=$(grep -o 'Test Count: [0-9]*, Passed: [0-9]*, Failed: [0-9]*' /tmp/test-run.log)
passed=$(sed 's/.*Passed: \([0-9]*\).*/\1/' <<<"$summary")
failed=$(sed 's/.*Failed: \([0-9]*\).*/\1/' <<<"$summary")
echo "${passed:-0} passed, ${failed:-0} failed"
[ "$status" = 0 ] && [ -n "$summary" ] && [ "$failed" = 0 ]
