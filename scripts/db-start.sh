#!/usr/bin/env bash
# Starts the database side: MariaDB in a private data folder (.run/mariadb) on 127.0.0.1, and the
# SQL Server stand-in (stubs/SqlServer, under mono) beside it, which the program reaches through
# System.Data.SqlClient. Does nothing for a part that already runs.
#   scripts/db-start.sh           start both; create and load the database when it is missing
#   scripts/db-start.sh --fresh   also drop the database and load it anew from 002_DAL/Database/*.sql
# Ports: NORRENOR_MYSQL_PORT (default 3307), NORRENOR_SQL_PORT (default 14330).
# Prints NORRENOR_CONNSTRING=<the program's connection string> on stdout (the rest goes to stderr),
# so that  export "$(scripts/db-start.sh)"  sets it.
set -euo pipefail

ROOT="$(cd "$(dirname "$0")/.." && pwd)"
RUN="$ROOT/.run"
MYSQL_PORT="${NORRENOR_MYSQL_PORT:-3307}"
SQL_PORT="${NORRENOR_SQL_PORT:-14330}"
DB=norrenor
DB_USER=norrenor
DB_PASS=norrenor
DATA="$RUN/mariadb"
SOCK="$RUN/mariadb.sock"
STANDIN="$RUN/sqlserver"
FRESH=0
[ "${1:-}" = "--fresh" ] && FRESH=1

mkdir -p "$RUN"
log() { echo "db-start: $*" >&2; }
root_sql() { mariadb --protocol=socket -S "$SOCK" -uroot "$@"; }

# --- MariaDB ---------------------------------------------------------------------------------
if ! root_sql -e "SELECT 1" >/dev/null 2>&1; then
    if [ ! -d "$DATA/mysql" ]; then
        log "initialising $DATA"
        mariadb-install-db --no-defaults --user=root --datadir="$DATA" --auth-root-authentication-method=socket \
            --skip-test-db --lower-case-table-names=1 >"$RUN/mariadb-install.log" 2>&1 || { cat "$RUN/mariadb-install.log" >&2; exit 1; }
    fi
    log "starting MariaDB on 127.0.0.1:$MYSQL_PORT"
    nohup mariadbd --no-defaults --datadir="$DATA" --port="$MYSQL_PORT" --socket="$SOCK" \
        --bind-address=127.0.0.1 --user=root --pid-file="$RUN/mariadb.pid" \
        --log-error="$RUN/mariadb.log" --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
        --lower-case-table-names=1 >/dev/null 2>&1 &
    for _ in $(seq 60); do
        root_sql -e "SELECT 1" >/dev/null 2>&1 && break
        sleep 0.5
    done
    root_sql -e "SELECT 1" >/dev/null || { log "MariaDB did not start, see $RUN/mariadb.log"; tail -20 "$RUN/mariadb.log" >&2; exit 1; }
fi

if [ "$FRESH" = 1 ]; then
    log "dropping database $DB"
    root_sql -e "DROP DATABASE IF EXISTS \`$DB\`"
fi

if [ -z "$(root_sql -N -e "SHOW DATABASES LIKE '$DB'")" ]; then
    log "creating database $DB"
    root_sql -e "CREATE DATABASE \`$DB\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
        CREATE USER IF NOT EXISTS '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASS';
        CREATE USER IF NOT EXISTS '$DB_USER'@'127.0.0.1' IDENTIFIED BY '$DB_PASS';
        GRANT ALL ON \`$DB\`.* TO '$DB_USER'@'localhost';
        GRANT ALL ON \`$DB\`.* TO '$DB_USER'@'127.0.0.1';"
    shopt -s nullglob
    for f in "$ROOT"/002_DAL/Database/*.sql; do
        log "loading $(basename "$f")"
        if ! out=$(root_sql --default-character-set=utf8mb4 "$DB" <"$f" 2>&1); then
            log "FAILED loading $f:"
            echo "$out" >&2
            root_sql -e "DROP DATABASE IF EXISTS \`$DB\`"   # so the next start loads again
            exit 1
        fi
    done
    FRESH=1   # the stand-in caches procedure parameters: restart it below
fi

# --- the SQL Server stand-in -------------------------------------------------------------------
MYSQL_CS="Server=127.0.0.1;Port=$MYSQL_PORT;Database=$DB;User ID=$DB_USER;Password=$DB_PASS"
CONNSTRING="Data Source=127.0.0.1,$SQL_PORT;Initial Catalog=$DB;User ID=$DB_USER;Password=$DB_PASS;Encrypt=false"
port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$SQL_PORT") 2>/dev/null; }

if [ "$FRESH" = 1 ] && [ -f "$RUN/sqlserver.pid" ]; then
    kill "$(cat "$RUN/sqlserver.pid")" 2>/dev/null || true
    for _ in $(seq 20); do port_open || break; sleep 0.25; done
    rm -f "$RUN/sqlserver.pid"
fi

if ! port_open; then
    if [ ! -f "$STANDIN/SqlServer.exe" ] || [ -n "$(find "$ROOT/stubs/SqlServer" -maxdepth 1 -name '*.vb*' -newer "$STANDIN/SqlServer.exe")" ]; then
        log "building the SQL Server stand-in"
        dotnet build "$ROOT/stubs/SqlServer/SqlServer.vbproj" -nologo -v:q -o "$STANDIN" >"$RUN/sqlserver-build.log" 2>&1 \
            || { grep -E "error" "$RUN/sqlserver-build.log" | sort -u >&2; exit 1; }
    fi
    log "starting the SQL Server stand-in on 127.0.0.1:$SQL_PORT"
    nohup mono "$STANDIN/SqlServer.exe" --port "$SQL_PORT" --mysql "$MYSQL_CS" >"$RUN/sqlserver.log" 2>&1 &
    echo $! >"$RUN/sqlserver.pid"
    for _ in $(seq 60); do port_open && break; sleep 0.5; done
    port_open || { log "the stand-in did not start, see $RUN/sqlserver.log"; tail -20 "$RUN/sqlserver.log" >&2; exit 1; }
fi

echo "NORRENOR_CONNSTRING=$CONNSTRING"
