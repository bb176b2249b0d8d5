#!/usr/bin/env bash
# Starts MasterEmp: the servers and stand-ins it needs (scripts/services.sh), then the program
# under Mono, on the current X display or, where there is none, on Xvfb (display :99).
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/install.sh"
bash "$root/scripts/services.sh"
dotnet build "$root/src/MasterEmp.vbproj" -v q -nologo
export PATH="$root/stubs/bin:$PATH" MONO_IOMAP=all LANG=en_GB.UTF-8
if [ -z "$DISPLAY" ]; then
    (Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &)
    export DISPLAY=:99
    sleep 1
fi
cd "$root/src/bin/Debug/net48" && exec mono MasterEmp.exe
