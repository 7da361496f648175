#!/usr/bin/env bash
# Builds the program and runs its tests against fresh test databases.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/services.sh" test
cd "$root/tests"
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1600x1200x24" dotnet test
