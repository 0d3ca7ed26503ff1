#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under mono on a virtual display.
# Each test makes its own fresh C:/Copywriter_data tree in a new working folder; stubs/winpaths.c
# is preloaded as by start.sh.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build -nologo -v q Copywriter.Tests.vbproj
gcc -shared -fPIC -o ../src/bin/winpaths.so ../stubs/winpaths.c -ldl
runner="$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472)/xunit.console.exe"
out=$(mktemp)
set +e
# Mono's X11 layer has been seen to crash and hang a run now and then: a run that ends without
# the runner's summary is ended after 5 minutes and made once more.
for try in 1 2; do
  MONO_IOMAP=all xvfb-run -a timeout -s KILL 300 env LD_PRELOAD="$PWD/../src/bin/winpaths.so" mono "$runner" bin/Debug/net48/Copywriter.Tests.dll -parallel none -noappdomain 2>&1 | tee "$out"
  rc=${PIPESTATUS[0]}
  grep -q "Total: " "$out" && break
  echo "test run $try ended without a summary (exit $rc)"
  rm -f mono_crash.*
done
set -e
total=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out" | tail -1)
read -r t err failed skipped <<< "${total:-0 1 0 0}"
echo "$((t - failed - skipped)) passed, $((failed + err)) failed, $skipped skipped"
rm -f "$out"
[ "$rc" -eq 0 ] && [ "$t" -gt 0 ] && [ "$((failed + err))" -eq 0 ]
