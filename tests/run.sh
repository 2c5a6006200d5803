#!/usr/bin/env bash
# Builds the program and runs every test under Mono in a virtual display.
# Ends with the line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build tests/ZENLELIA.Tests/ZENLELIA.Tests.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
dotnet build tests/Alnonix.Tests/Alnonix.Tests.csproj -nologo -v q -clp:ErrorsOnly || exit 1
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
out=$(mktemp -d)
# A fresh home keeps the per-user settings of earlier runs out of the tests.
export LANG=en_US.UTF-8 HOME="$out/home" MONO_IOMAP=all ZENLELIA_PRINTER_FILE="$out/printer.txt"
# The screen is large enough for every form at the size that the DejaVu fonts give it. Mono itself
# now and then crashes (libgdiplus) or hangs (unloading the tests) in a run; a run that wrote no
# results is tried once more. Failed tests are not tried again.
for dll in tests/ZENLELIA.Tests/bin/Debug/net48/ZENLELIA.Tests.dll tests/Alnonix.Tests/bin/Debug/net48/Alnonix.Tests.dll; do
  name=$(basename "$dll" .dll)
  for try in 1 2; do
    rm -rf "$HOME" && mkdir -p "$HOME"
    xvfb-run -a -s "-screen 0 1920x1200x24" timeout 300 mono "$runner" "$dll" -noshadow -parallel none -xml "$out/$name.xml" || echo "$name: the runner ended with an error"
    [ -s "$out/$name.xml" ] && break
  done
done
python3 - "$out" <<'PY'
import glob, sys, xml.etree.ElementTree as ET
passed = failed = 0
for f in glob.glob(sys.argv[1] + '/*.xml'):
    for a in ET.parse(f).getroot().iter('assembly'):
        passed += int(a.get('passed', 0)); failed += int(a.get('failed', 0)) + int(a.get('errors', 0))
names = len(glob.glob(sys.argv[1] + '/*.xml'))
if names < 2: failed += 2 - names  # a test assembly whose run ended early counts as failed
print(f'{passed} passed, {failed} failed')
sys.exit(1 if failed else 0)
PY
