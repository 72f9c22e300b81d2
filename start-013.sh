#!/usr/bin/env bash
# Starts 013, the suite's launcher and data-file manager, as its user does (./start.sh 013 comes
# here). First it installs the stand-in for the programs the launcher starts (stubs/Programs) as
# an installer would: BldEdit52.Exe, Tools/BldXml.Exe and Tools/ChartCnv.Exe in one folder,
# BldEditW.exe in another, their paths written to the launcher's registry values Path1 and Path2
# (HKCU\Software\ExampleSoft\BuildingEditor Professional\Startup; under Mono, files under
# ~/.mono/registry), and wiseupdt.exe beside the launcher. Then it runs the launcher.
set -e
cd "$(dirname "$0")"
export LANG=ja_JP.UTF-8 MONO_IOMAP=all DISPLAY=${DISPLAY:-:99}
exe=013_Project/src/bin/Debug/Project.exe
prog=stubs/Programs/bin/Debug/Programs.exe
dotnet build -v q -nologo 013_Project/src/Project.vbproj >/dev/null
dotnet build -v q -nologo stubs/Programs/Programs.vbproj >/dev/null
inst=${TMPDIR:-/tmp}/BuildingEditorPro
mkdir -p "$inst/BE52/Tools" "$inst/BEW1"
for f in BE52/BldEdit52.Exe BE52/Tools/BldXml.Exe BE52/Tools/ChartCnv.Exe BEW1/BldEditW.exe; do cp "$prog" "$inst/$f"; done
cp "$prog" "$(dirname "$exe")/wiseupdt.exe"
python3 - "$HOME/.mono/registry/CurrentUser/software/examplesoft/buildingeditor professional/startup" "$inst" <<'PY'
import os, sys, xml.etree.ElementTree as ET
key, inst = sys.argv[1], sys.argv[2]
os.makedirs(key, exist_ok=True)
f = os.path.join(key, "values.xml")
root = ET.parse(f).getroot() if os.path.exists(f) else ET.Element("values")
for name, path in (("Path1", inst + "/BE52"), ("Path2", inst + "/BEW1")):
    for v in root.findall("value[@name='%s']" % name):
        root.remove(v)
    ET.SubElement(root, "value", name=name, type="string").text = path
ET.ElementTree(root).write(f, encoding="utf-8")
PY
exec mono "$exe" "$@"
