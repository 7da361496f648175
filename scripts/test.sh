#!/usr/bin/env bash
# Builds the program and runs its tests against fresh test databases, on a display of their own.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
log=$(mktemp)
for attempt in 1 2 3; do
  bash "$root/scripts/services.sh" test
  (
    source "$root/scripts/display.sh"
    cd "$root/tests"
    MONO_IOMAP=all dotnet test 2>&1
  ) | tee "$log" && status=0 || status=$?
  # Now and then Mono's first connection to a new Xvfb server is refused; the whole run is tried again.
  grep -q "Could not open display" "$log" || break
  echo "The display could not be opened; trying the tests again."
done
rm -f "$log"
exit "$status"
