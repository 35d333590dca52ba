#!/usr/bin/env bash
# Builds everything and runs all tests under Mono, in Xvfb when no display is set.
set -e
cd "$(dirname "$0")"
./build.sh
dotnet build tests/Tests.vbproj -nologo -v q
if [ -z "$DISPLAY" ]; then
    Xvfb :97 -screen 0 1280x800x24 >/dev/null 2>&1 &
    trap 'kill $! 2>/dev/null || true' EXIT
    export DISPLAY=:97
    for i in $(seq 50); do [ -e /tmp/.X11-unix/X97 ] && break; sleep 0.2; done
fi
export MONO_IOMAP=all PATH="$PWD/stubs/desktop:$PATH"
set +e
# The console runner runs from the tests' folder without an AppDomain of its own, so that the
# main program's My.Application.Info points at that folder (the runner's own assembly is the entry).
# A run that does not end by itself is stopped; its summary is already printed.
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Debug/net48/
timeout 1800 mono tests/bin/Debug/net48/xunit.console.exe tests/bin/Debug/net48/Tests.dll -noshadow -noappdomain -parallel none | tee out/test.log
set -e
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' out/test.log | tail -1)
read -r total errors failed skipped <<<"$(echo "$summary" | tr -dc '0-9 ' | tr -s ' ')"
[ -n "$total" ] || { echo "the tests did not run"; exit 1; }
echo "$((total - failed - errors - skipped)) passed, $((failed + errors)) failed"
[ "$failed" -eq 0 ] && [ "$errors" -eq 0 ]
