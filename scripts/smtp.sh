#!/bin/bash
# Starts (or with "stop", stops) the mail server that the supplier exchange uses in the tests:
# Debian's python3-aiosmtpd on 127.0.0.1:2525, keeping every mail it takes in the Maildir
# correo/ of the build folder (BuildRoot). Started only when it is not already running.
set -e
REPO="$(cd "$(dirname "$0")/.." && pwd)"
RUN="$REPO/.run"
BUILD="${BuildRoot:-$REPO/build/}"
MAILDIR="${BUILD%/}/correo"
PORT=2525

port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

if [ "$1" = "stop" ]; then
    [ -f "$RUN/smtp.pid" ] && kill "$(cat "$RUN/smtp.pid")" 2>/dev/null || true
    rm -f "$RUN/smtp.pid"
    exit 0
fi

mkdir -p "$RUN" "${BUILD%/}"
if ! port_open $PORT; then
    nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:$PORT -c aiosmtpd.handlers.Mailbox "$MAILDIR" \
        >"$RUN/smtp.log" 2>&1 &
    echo $! >"$RUN/smtp.pid"
    for _ in $(seq 1 40); do port_open $PORT && exit 0; sleep 0.25; done
    echo "smtp: the server did not start (port $PORT)" >&2; exit 1
fi
