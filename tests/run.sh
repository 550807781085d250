#!/usr/bin/env bash
# Builds the program, the bus stand-in (stubs/) and the tests, runs the tests under Mono and Xvfb
# and prints "P passed, F failed"; exits non-zero when a test fails.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
gcc -shared -fPIC -o "$root/stubs/libptyshim.so" "$root/stubs/ptyshim.c" -ldl
dotnet build "$root/stubs/BusStandIn/BusStandIn.vbproj" -nologo -v q
dotnet build "$root/tests/CymeLin.Tests/CymeLin.Tests.vbproj" -c Release -nologo -v q
cd "$root/tests/CymeLin.Tests/bin/Release/net48"
set +e
for try in 1 2; do
  LD_PRELOAD="$root/stubs/libptyshim.so" MONO_IOMAP=all xvfb-run -a mono CymeLin.Tests.exe -noColor | tee test.log
  rc=${PIPESTATUS[0]}
  # Mono 6.8 has been seen to abort inside the runner's own timer; such a run is tried once more.
  grep -qE "Total: [0-9]+" test.log && break
done
set -e
summary=$(grep -E "Total: [0-9]+" test.log | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(( $(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary") + $(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary") ))
echo "$((total - failed)) passed, $failed failed"
# The summary decides: Mono 6.8 has also been seen to abort while shutting down after it.
[ "$failed" -eq 0 ] && [ "$rc" -eq 0 -o "$rc" -eq 134 ]
