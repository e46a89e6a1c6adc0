#!/usr/bin/env bash
# Builds the program, its stand-ins (stubs/) and the tests, then runs the tests under Mono and Xvfb
# with the stand-ins' libraries. Prints "N passed, N failed" and fails when a test fails.
set -euo pipefail
cd "$(dirname "$0")"
root=$(pwd)
stubs/build.sh > /dev/null
dotnet build tests/GARNOVO.Tests/GARNOVO.Tests.vbproj -c Release -nologo -v q
out=tests/GARNOVO.Tests/bin/Release/net48
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
cp "$packages"/xunit.runner.console/2.9.3/tools/net48/* "$out"/
cd "$out"
set +e
MONO_IOMAP=all LD_PRELOAD="$root/stubs/native/bin/libptyserial.so" LD_LIBRARY_PATH="$root/stubs/native/bin" \
    xvfb-run -a mono xunit.console.exe GARNOVO.Tests.dll -noappdomain -parallel none > test.log 2>&1
rc=$?
set -e
# Mono's X11 driver reports every MDI window it resizes; the rest is the runner's own output.
grep -v -E '^X11 Error|^  (at |Error:|Request:|Resource ID:|Serial:|Hwnd:|Control:)' test.log | grep -v '^\s*$' || true
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' test.log | tail -n 1)
read -r total errors failed skipped <<< "$(echo "$summary" | tr -cs '0-9' ' ')"
echo "$(( ${total:-0} - ${errors:-0} - ${failed:-0} - ${skipped:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed"
[ -n "$summary" ] && exit $rc || exit 1
