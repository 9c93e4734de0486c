#!/bin/bash
# Starts (or with "stop", stops) the database services the program and the tests use:
# MariaDB on 127.0.0.1:3307 with its data under .run/, and the SQL Server stand-in
# (stubs/SqlServer) on 127.0.0.1:1433, which hands every call to that MariaDB.
# Names of tables and databases are case-insensitive there, as on SQL Server.
# Each is started only when it is not already running. BuildRoot selects the build folder.
set -e
REPO="$(cd "$(dirname "$0")/.." && pwd)"
RUN="$REPO/.run"
BUILD="${BuildRoot:-$REPO/build/}"
BIN="${BUILD%/}/bin"
SOCK="$RUN/mysqld.sock"
DBPORT=3307
TDSPORT=1433
MARIADBD="$(command -v mariadbd || command -v mysqld || echo /usr/sbin/mariadbd)"

port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

wait_port() {
    for _ in $(seq 1 60); do port_open "$1" && return 0; sleep 0.5; done
    echo "services: $2 did not start (port $1)" >&2; return 1
}

stop_pid() {
    if [ -f "$1" ]; then
        local pid; pid="$(cat "$1")"
        if kill -0 "$pid" 2>/dev/null; then
            kill "$pid"
            for _ in $(seq 1 40); do kill -0 "$pid" 2>/dev/null || break; sleep 0.25; done
        fi
        rm -f "$1"
    fi
}

if [ "$1" = "stop" ]; then
    stop_pid "$RUN/sqlserver.pid"
    stop_pid "$RUN/mariadb.pid"
    exit 0
fi

mkdir -p "$RUN"
if ! port_open $DBPORT; then
    if [ ! -d "$RUN/mariadb/mysql" ]; then
        mariadb-install-db --no-defaults --user=root --datadir="$RUN/mariadb" --auth-root-authentication-method=socket --skip-test-db \
            --lower-case-table-names=1 >"$RUN/mariadb-install.log" 2>&1
    fi
    "$MARIADBD" --no-defaults --user=root --datadir="$RUN/mariadb" --bind-address=127.0.0.1 --port=$DBPORT \
        --socket="$SOCK" --pid-file="$RUN/mariadb.pid" --log-error="$RUN/mariadb.log" \
        --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci --lower-case-table-names=1 >/dev/null 2>&1 &
    wait_port $DBPORT MariaDB
fi

if ! port_open "$TDSPORT"; then
    [ -f "$BIN/SqlServer.exe" ] || { echo "services: $BIN/SqlServer.exe is not built" >&2; exit 1; }
    nohup mono "$BIN/SqlServer.exe" "$TDSPORT" 127.0.0.1 $DBPORT >"$RUN/sqlserver.log" 2>&1 &
    echo $! >"$RUN/sqlserver.pid"
    wait_port "$TDSPORT" "SQL Server stand-in"
fi
