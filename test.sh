#!/usr/bin/env bash
# Builds the suite and runs every test library (tests/NNN) with the xunit console runner under
# Mono, then prints "N passed, N failed". ./test.sh NNN ... runs only those programs' tests.
set -e
cd "$(dirname "$0")"
export LANG=ja_JP.UTF-8 MONO_IOMAP=all DISPLAY=${DISPLAY:-:99}
if [ $# = 0 ]; then
  dotnet build -v q -nologo build.proj
else
  for n in "$@"; do dotnet build -v q -nologo tests/$n/Tests.vbproj; done
fi
runner=$(ls -d ${NUGET_PACKAGES:-~/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe
mkdir -p TestResults
xml=TestResults/results-$$.xml
set +e
libs=$(for n in ${@:-$(cd tests && ls -d [0-9]*)}; do echo tests/$n/bin/Debug/Tests$n.dll; done)
mono "$runner" $libs -parallel none -noshadow -xml $xml
code=$?
set -e
python3 - "$xml" <<'PY'
import sys, xml.etree.ElementTree as ET
r = ET.parse(sys.argv[1]).getroot()
n = lambda k: sum(int(a.get(k, 0)) for a in r.iter("assembly"))
print(f"{n('passed')} passed, {n('failed') + n('errors')} failed")
PY
exit $code
