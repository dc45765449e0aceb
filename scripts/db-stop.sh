#!/usr/bin/env bash
# Stops what scripts/db-start.sh started: the SQL Server stand-in and MariaDB (data in .run/mariadb stays).
set -uo pipefail
ROOT="$(cd "$(dirname "$0")/.." && pwd)"
RUN="$ROOT/.run"
if [ -f "$RUN/sqlserver.pid" ]; then
    kill "$(cat "$RUN/sqlserver.pid")" 2>/dev/null && echo "db-stop: stopped the SQL Server stand-in"
    rm -f "$RUN/sqlserver.pid"
fi
if [ -f "$RUN/mariadb.pid" ]; then
    pid="$(cat "$RUN/mariadb.pid")"
    if kill "$pid" 2>/dev/null; then
        for _ in $(seq 60); do kill -0 "$pid" 2>/dev/null || break; sleep 0.5; done
        echo "db-stop: stopped MariaDB"
    fi
fi
exit 0
