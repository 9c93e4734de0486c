#!/usr/bin/env bash
# Starts MariaDB and the SQL Server stand-in when they are not running, creates database PRD
# from db/ when it is absent, and starts the program on $DISPLAY. Arguments go to the program.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
BuildRoot="${BuildRoot:-$PWD/build/}"
export BuildRoot
[ -f "$BuildRoot"bin/Presentacion.exe ] || dotnet build PRD.sln -nologo -clp:ErrorsOnly
scripts/services.sh
db/load.sh --if-absent
exec mono "$BuildRoot"bin/Presentacion.exe "$@"
