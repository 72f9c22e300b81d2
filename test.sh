#!/usr/bin/env bash
# Builds the suite and runs every test library (tests/NNN) with the xunit console runner under
# Mono, then prints "N passed, N failed". ./test.sh NNN ... runs only those programs' tests.
set -e
cd "$(dirname "$0")"
export LANG=ja_JP.UTF-8 MONO_IOMAP=all DISPLAY=${DISPLAY:-:99}
dotnet build -v q -nologo build.proj
runner=$(ls -d ${NUGET_PACKAGES:-~/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe
rm -rf TestResults; mkdir -p TestResults
set +e
libs=$(for n in ${@:-$(ls tests | grep -v Common)}; do echo tests/$n/bin/Debug/Tests$n.dll; done)
mono "$runner" $libs -parallel none -noshadow -xml TestResults/results.xml
code=$?
set -e
python3 - <<'PY'
import xml.etree.ElementTree as ET
r = ET.parse("TestResults/results.xml").getroot()
n = lambda k: sum(int(a.get(k, 0)) for a in r.iter("assembly"))
print(f"{n('passed')} passed, {n('failed') + n('errors')} failed")
PY
exit $code
