#!/usr/bin/env bash
# Starts the databases and stand-ins, builds the program and starts it (under Xvfb when there is no display).
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/services.sh"
bash "$root/scripts/printer.sh"
dotnet build "$root/src/RENVETOR.vbproj" -nologo -v q
cd "$root/src/bin/Debug"
# Points the update address at the local update server.
printf '<appSettings>\n  <add key="Target" value="http://127.0.0.1:18080/" />\n</appSettings>\n' > RENVETOR.local.config
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono RENVETOR.exe; else exec xvfb-run -a -s "-screen 0 1600x1200x24" mono RENVETOR.exe; fi
