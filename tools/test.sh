#!/usr/bin/env bash
# Builds the program, its stand-ins and its tests, starts Xvfb and the stand-in servers on this
# machine, runs the tests under Mono and prints 'N passed, N failed'. Needs mono-complete, xvfb,
# chromium, chromium-driver and openbox (Debian packages; .ci/run installs them).
set -u
cd "$(dirname "$0")/.."
ROOT=$(pwd)
B=$ROOT/build
export MONO_IOMAP=all
export LANG=el_GR.UTF-8 # the office's culture: D13 and D21 read portal dates with CDate
dotnet build tests/MyTaxFriend5.Tests/MyTaxFriend5.Tests.vbproj -nologo -v q || { echo "0 passed, 1 failed"; exit 1; }
T=$B/tests
RUNNER=$(dirname "$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)")
cp -f "$RUNNER"/* "$T"/

export DISPLAY=:77
Xvfb :77 -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 & XVFB=$!
sleep 1
# A window manager: D10 minimizes its Chrome window, which needs one.
openbox >/dev/null 2>&1 & WM=$!
. tools/standins.sh "$T"
# What the program hands to the system's opener (links, documents, folders) is recorded, not opened.
export PATH="$ROOT/tests/opener:$PATH" MTF_OPENED=/tmp/mtf-opened.txt
rm -f "$MTF_OPENED"
trap 'standins_stop; kill $WM $XVFB 2>/dev/null' EXIT
# The tests run inside the runner, so the program's configuration (as the stand-ins set it) is the runner's.
cp -f "$T/MyTaxFriend5.exe.config" "$T/xunit.console.exe.config"

cd "$T"
timeout 3000 mono xunit.console.exe MyTaxFriend5.Tests.dll -noshadow -noappdomain -parallel none 2>&1 | tee /tmp/mtf-tests.log
line=$(grep -aE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" /tmp/mtf-tests.log | tail -1)
if [ -z "$line" ]; then echo "0 passed, 1 failed"; exit 1; fi
total=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); errors=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
failed=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/'); skipped=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
passed=$((total - failed - skipped)); failed=$((failed + errors))
echo "$passed passed, $failed failed, $skipped skipped"
[ "$failed" -eq 0 ] && [ "$total" -gt 0 ]
