#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Mono on a display, and ends with the line
# "N passed, F failed".
set -eo pipefail
# A DISPLAY set from outside may name no running server, so the tests always get their own.
if [ -z "${TESTS_ON_XVFB:-}" ]; then
  TESTS_ON_XVFB=1 exec xvfb-run -a -s "-screen 0 1280x1024x24" bash "$0" "$@"
fi
cd "$(dirname "$0")"
dotnet build App.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: *//')
cd bin/Debug/net48
# Mono can hang unloading a test AppDomain, so the tests run in the runner's own domain, and the
# runner takes the tests' configuration (the licence server settings).
cp "$packages"/xunit.runner.console/2.9.3/tools/net472/* .
cp App.Tests.dll.config xunit.console.exe.config
set +e
MONO_IOMAP=all timeout 900 mono xunit.console.exe App.Tests.dll -noappdomain -parallel none | tee xunit.log
set -e
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' xunit.log | tail -1)
read -r total errors failed skipped <<<"$(echo "$summary" | tr -dc '0-9 ' | tr -s ' ')"
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ -n "$summary" ] && [ "$failed" = 0 ] && [ "$errors" = 0 ]
