#!/usr/bin/env bash
# Installs what is missing, starts the servers, builds the program and its tests, and runs the
# tests under Mono on an Xvfb display.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/install.sh"
bash "$root/scripts/services.sh"
dotnet build "$root/tests/MasterEmp.Tests.vbproj" -v q -nologo
export PATH="$root/stubs/bin:$PATH" MONO_IOMAP=all LANG=en_GB.UTF-8
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48 2>/dev/null || ls -d /root/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)
cd "$root/tests/bin/Debug/net48"
# Mono's file dialog reopens the folder it last showed (kept in ~/.mono/mwf_config); one left by an
# earlier run may be gone, and the dialog then never opens.
rm -f "$HOME/.mono/mwf_config"
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner/xunit.console.exe" MasterEmp.Tests.dll -parallel none -noshadow -xml results.xml "$@"
python3 -c "import xml.etree.ElementTree as E; a=E.parse('results.xml').getroot().find('assembly'); print(f\"{int(a.get('passed'))} passed, {int(a.get('failed'))+int(a.get('errors'))} failed, {a.get('skipped')} skipped\")"
