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
if [ -x scripts/ftp.sh ]; then scripts/ftp.sh; fi
if [ -x scripts/smtp.sh ]; then scripts/smtp.sh; fi
packages="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')"
runner="$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
# every test project listed in the solution, each in its own Mono process
tests=$(grep -o 'tests\\[^\\]*\\[^"]*\.vbproj' PRD.sln | sed 's/.*\\//; s/\.vbproj$//')
# one X display for the form tests, with its window manager, started again if it has gone
xvfb=
pantalla() {
  if [ -n "$xvfb" ] && kill -0 "$xvfb" 2>/dev/null; then return; fi
  n=90; while [ -e /tmp/.X11-unix/X$n ] || [ -e /tmp/.X$n-lock ]; do n=$((n+1)); done
  Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp -noreset >/dev/null 2>&1 &
  xvfb=$!
  for i in $(seq 50); do [ -e /tmp/.X11-unix/X$n ] && break; sleep 0.1; done
  export DISPLAY=:$n
  # a window manager, as a user's desktop has: it maximizes the main windows
  openbox >/dev/null 2>&1 &
}
trap 'kill $xvfb 2>/dev/null' EXIT
status=0
rm -f "$BuildRoot"results-*.xml
# the runners get a home of their own, made anew: Mono keeps its settings under ~/.mono (the file
# dialog's last folder in mwf_config), and a folder named there that is gone stops its dialogs
home="$BuildRoot"home
rm -rf "$home"; mkdir -p "$home"
# Mono at times never ends after an assembly's "Finished:" line, while it unloads the tests' domain
# (a thread abort caught in the sort of its timer thread); such a runner is ended and run once more
correr() {
  local log="$BuildRoot"runner-$t.log fin= rc=0
  # the log of an earlier run would show its "Finished:" line before this runner has written any
  : > "$log"
  HOME="$home" mono "$runner" "$BuildRoot"bin/$t.dll -noshadow -parallel none \
    -xml "$BuildRoot"results-$t.xml > >(tee "$log") 2>&1 &
  local pid=$!
  while kill -0 $pid 2>/dev/null; do
    if [ -z "$fin" ] && grep -qs "Finished: *$t\b" "$log"; then fin=$SECONDS; fi
    if [ -n "$fin" ] && [ $((SECONDS - fin)) -gt 120 ]; then echo "$t: the runner did not end"; kill -9 $pid; return 124; fi
    sleep 1
  done
  wait $pid || rc=$?
  return $rc
}
for t in $tests; do
  for vez in 1 2; do
    pantalla
    # each test assembly starts on PRD as db/ creates it
    if [ -x db/load.sh ]; then db/load.sh >/dev/null; fi
    rc=0; correr || rc=$?
    [ $rc -eq 124 ] && [ ! -e "$BuildRoot"results-$t.xml ] && [ $vez -eq 1 ] && continue
    [ $rc -eq 0 ] || { echo "$t: failed (exit $rc)"; status=1; }
    break
  done
done
python3 - "$BuildRoot" $tests <<'PY'
import sys, os, xml.etree.ElementTree as ET
p = f = s = 0
for t in sys.argv[2:]:
    x = os.path.join(sys.argv[1], f"results-{t}.xml")
    if not os.path.exists(x):
        print(f"{t}: no results"); f += 1; continue
    for a in ET.parse(x).getroot().iter('assembly'):
        p += int(a.get('passed', 0)); f += int(a.get('failed', 0)) + int(a.get('errors', 0)); s += int(a.get('skipped', 0))
print(f"{p} passed, {f} failed, {s} skipped")
PY
exit $status
