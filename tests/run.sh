#!/usr/bin/env bash
# Builds HERON and its tests, then runs the tests under Xvfb and a window manager (without one,
# Mono raises no Form.Activated). Each run starts from the database that the build writes.
set -uo pipefail
cd "$(dirname "$0")/.."
rm -f tests/bin/Debug/net48/Erodios.mdb
dotnet build tests/Heron.Tests.vbproj -nologo -v quiet || exit 1
export MONO_IOMAP=all DISPLAY=:${HERON_TEST_DISPLAY:-97}
Xvfb "$DISPLAY" -screen 0 1280x1024x24 >/dev/null 2>&1 &
xvfb=$!
sleep 1
openbox >/dev/null 2>&1 &
wm=$!
sleep 1
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
mono "$runner" tests/bin/Debug/net48/Heron.Tests.dll -noshadow "$@" | tee /tmp/heron-tests.log
status=${PIPESTATUS[0]}
kill $wm $xvfb 2>/dev/null
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/heron-tests.log |
    while read -r total errors failed skipped; do
        echo "$((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
    done
exit "$status"
