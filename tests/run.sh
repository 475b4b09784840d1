#!/usr/bin/env bash
# Builds the dashboard, its stand-ins and the tests, and runs the tests under Mono, on $DISPLAY
# or else on a virtual screen of xvfb-run. Ends with the line "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
gcc -shared -fPIC -o stubs/kit/ttyshim.so stubs/kit/ttyshim.c -ldl
dotnet build tests -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
screen=()
[ -n "$DISPLAY" ] || screen=(xvfb-run -a -s "-screen 0 1600x900x24")
set +e
MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/kit/ttyshim.so" "${screen[@]}" mono "$runner" tests/bin/Debug/net48/ZenriFen.Tests.dll -noshadow "$@" | tee /tmp/zenrifen-tests.txt
status=${PIPESTATUS[0]}
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' /tmp/zenrifen-tests.txt | tail -1)
read -r total errors failed skipped <<< "$(echo "$summary" | tr -dc '0-9 ' | tr -s ' ')"
echo "$((total - errors - failed - skipped)) passed, $((failed + errors)) failed"
exit $status
