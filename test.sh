#!/usr/bin/env bash
# Builds the solution, starts MariaDB and the SQL Server stand-in, creates database PRD
# fresh from db/, runs every test project under Mono (forms under Xvfb) and exits non-zero on a failure.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
BuildRoot="${BuildRoot:-$PWD/build/}"
export BuildRoot
dotnet build PRD.sln -nologo -clp:ErrorsOnly
if [ -x scripts/services.sh ]; then scripts/services.sh; fi
if [ -x db/load.sh ]; then db/load.sh; fi
packages="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')"
runner="$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
shopt -s nullglob
tests=("$BuildRoot"bin/*.Tests.dll)
status=0
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "${tests[@]}" -noshadow -parallel none -xml "$BuildRoot"results.xml || status=$?
python3 - "$BuildRoot"results.xml <<'PY'
import sys, xml.etree.ElementTree as ET
t = ET.parse(sys.argv[1]).getroot()
p = f = s = 0
for a in t.iter('assembly'):
    p += int(a.get('passed', 0)); f += int(a.get('failed', 0)) + int(a.get('errors', 0)); s += int(a.get('skipped', 0))
print(f"{p} passed, {f} failed, {s} skipped")
PY
exit $status
