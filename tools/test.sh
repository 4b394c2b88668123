#!/usr/bin/env bash
# Builds the program, its stand-ins and its tests, starts Xvfb and the stand-in servers on this
# machine, runs the tests under Mono and prints 'N passed, N failed'. Needs mono-complete, xvfb,
# chromium and chromium-driver (Debian packages; .ci/run installs them).
set -u
cd "$(dirname "$0")/.."
ROOT=$(pwd)
B=$ROOT/build
export MONO_IOMAP=all
dotnet build tests/MyTaxFriend5.Tests/MyTaxFriend5.Tests.vbproj -nologo -v q || { echo "0 passed, 1 failed"; exit 1; }
for s in stubs/*/*.vbproj; do
  case "$s" in stubs/Gecko/*|stubs/iText/*) ;; *) dotnet build "$s" -nologo -v q >/dev/null || { echo "build of $s failed"; echo "0 passed, 1 failed"; exit 1; } ;; esac
done
T=$B/tests
RUNNER=$(dirname "$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)")
cp -f "$RUNNER"/* "$T"/

pids=()
cleanup() { for p in "${pids[@]}"; do kill "$p" 2>/dev/null; done; }
trap cleanup EXIT
export DISPLAY=:77
Xvfb :77 -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 & pids+=($!)
[ -x stubs/chrome/setup.sh ] && bash stubs/chrome/setup.sh "$B" >/dev/null
export MTF_STANDIN_PORT=8443
for srv in "$B"/stubs/*/*.exe; do
  case "$srv" in */PortalServer/*) (cd "$(dirname "$srv")" && exec mono "$srv" $MTF_STANDIN_PORT) >/tmp/mtf-portal.log 2>&1 & pids+=($!) ;;
                 *) (cd "$(dirname "$srv")" && exec mono "$srv") >/tmp/mtf-$(basename "$srv" .exe).log 2>&1 & pids+=($!) ;; esac
done
sleep 3

cd "$T"
mono xunit.console.exe MyTaxFriend5.Tests.dll -noshadow -noappdomain -parallel none 2>&1 | tee /tmp/mtf-tests.log
line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" /tmp/mtf-tests.log | tail -1)
if [ -z "$line" ]; then echo "0 passed, 1 failed"; exit 1; fi
total=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); errors=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
failed=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/'); skipped=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
passed=$((total - failed - skipped)); failed=$((failed + errors))
echo "$passed passed, $failed failed, $skipped skipped"
[ "$failed" -eq 0 ] && [ "$total" -gt 0 ]
