#!/usr/bin/env bash
# Builds the program and runs its tests against fresh test databases, on a display of their own.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/services.sh" test
source "$root/scripts/display.sh"
cd "$root/tests"
MONO_IOMAP=all dotnet test
