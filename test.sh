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
runner=$(ls -d ${NUGET_PACKAGES:-~/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48)
rm -rf TestResults && mkdir -p TestResults
# Each library runs in a runner process of its own and in no AppDomain of its own (-noappdomain):
# Mono can hang while it unloads a library's AppDomain once the library has opened a form. The
# runner is copied beside the library, so that the base folder the Host finds the suite from is its.
code=0
for n in ${@:-$(cd tests && ls -d [0-9]*)}; do
  cp "$runner"/xunit.console.exe* "$runner"/xunit.runner.*.dll tests/$n/bin/Debug/
  mono tests/$n/bin/Debug/xunit.console.exe tests/$n/bin/Debug/Tests$n.dll -parallel none -noappdomain -xml TestResults/$n.xml || code=1
done
python3 - TestResults/*.xml <<'PY'
import sys, xml.etree.ElementTree as ET
r = [ET.parse(f).getroot() for f in sys.argv[1:]]
n = lambda k: sum(int(a.get(k, 0)) for x in r for a in x.iter("assembly"))
print(f"{n('passed')} passed, {n('failed') + n('errors')} failed")
PY
exit $code
