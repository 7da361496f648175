#!/usr/bin/env bash
# Starts the databases, the stand-ins and the printer, builds the program and starts it (on an Xvfb
# display of its own when there is no display).
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/services.sh"
bash "$root/scripts/printer.sh"
dotnet build "$root/src/RENVETOR.vbproj" -nologo -v q
cd "$root/src/bin/Debug"
# Points the update address at the local update server.
printf '<appSettings>\n  <add key="Target" value="http://127.0.0.1:18080/" />\n</appSettings>\n' > RENVETOR.local.config
source "$root/scripts/display.sh"
echo "RENVETOR runs on DISPLAY=$DISPLAY"
MONO_IOMAP=all mono RENVETOR.exe
