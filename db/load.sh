#!/bin/bash
# Creates database PRD from db/ on the MariaDB that scripts/services.sh starts:
# the database (dropped first; with --if-absent only when it is missing), the program's user,
# then db/tables/*.sql, db/seed.sql and db/procedures/*.sql, in that order.
set -e
REPO="$(cd "$(dirname "$0")/.." && pwd)"
DB="$REPO/db"
SQL=(mariadb --no-defaults --user="$(id -un)" --socket="$REPO/.run/mysqld.sock" --default-character-set=utf8mb4)

if [ "$1" = "--if-absent" ] && [ -n "$("${SQL[@]}" -N -e "SELECT 1 FROM information_schema.SCHEMATA WHERE SCHEMA_NAME = 'PRD'")" ]; then
    exit 0
fi

"${SQL[@]}" <<'SQL'
DROP DATABASE IF EXISTS PRD;
CREATE DATABASE PRD CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS 'prd'@'127.0.0.1' IDENTIFIED BY 'prd2026';
CREATE USER IF NOT EXISTS 'prd'@'localhost' IDENTIFIED BY 'prd2026';
GRANT ALL PRIVILEGES ON PRD.* TO 'prd'@'127.0.0.1';
GRANT ALL PRIVILEGES ON PRD.* TO 'prd'@'localhost';
GRANT SELECT ON mysql.proc TO 'prd'@'127.0.0.1';
GRANT SELECT ON mysql.proc TO 'prd'@'localhost';
FLUSH PRIVILEGES;
SQL

for f in "$DB"/tables/*.sql "$DB"/seed.sql "$DB"/procedures/*.sql; do
    [ -f "$f" ] || continue
    "${SQL[@]}" PRD <"$f" || { echo "load.sh: error in ${f#$REPO/}" >&2; exit 1; }
done
