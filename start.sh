#!/usr/bin/env bash
# Starts one program of the suite as its user does: ./start.sh NNN [Name=Value ...]
# A design program (NNN = 001..016 but 013) runs through the host stand-in (stubs/Host) on its
# sample export stubs/samples/NNN.txt: import and check with /S=0, then the viewer with /S=1.
# Name=Value pairs are host settings written to the Import key (e.g. Snow=1).
set -e
cd "$(dirname "$0")"
n=$1; shift
[ "$n" = 013 ] && exec ./start-013.sh "$@"   # the launcher: no host, see start-013.sh
export LANG=ja_JP.UTF-8 MONO_IOMAP=all DISPLAY=${DISPLAY:-:99}
dotnet build -v q -nologo ${n}_Project/src/Project.vbproj >/dev/null   # incremental: only what changed
dotnet build -v q -nologo stubs/Host/Host.vbproj >/dev/null
exec mono stubs/Host/bin/Debug/Host.exe "$n" "stubs/samples/$n.txt" "$@"
