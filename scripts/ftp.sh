#!/bin/bash
# Starts (or with "stop", stops) the FTP server that the supplier exchange uses in the tests:
# Debian's python3-pyftpdlib on 127.0.0.1:2121, login proveedor / proveedor2026 with write access,
# serving the folder ftp/ of the build folder (BuildRoot), where the tests put the suppliers'
# files and find the orders sent. Started only when it is not already running.
set -e
REPO="$(cd "$(dirname "$0")/.." && pwd)"
RUN="$REPO/.run"
BUILD="${BuildRoot:-$REPO/build/}"
ROOT="${BUILD%/}/ftp"
PORT=2121

port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

if [ "$1" = "stop" ]; then
    [ -f "$RUN/ftp.pid" ] && kill "$(cat "$RUN/ftp.pid")" 2>/dev/null || true
    rm -f "$RUN/ftp.pid"
    exit 0
fi

mkdir -p "$RUN" "$ROOT"
if ! port_open $PORT; then
    nohup /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p $PORT -w -d "$ROOT" -u proveedor -P proveedor2026 \
        >"$RUN/ftp.log" 2>&1 &
    echo $! >"$RUN/ftp.pid"
    for _ in $(seq 1 40); do port_open $PORT && exit 0; sleep 0.25; done
    echo "ftp: the server did not start (port $PORT)" >&2; exit 1
fi
