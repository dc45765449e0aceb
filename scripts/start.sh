#!/usr/bin/env bash
# Starts the program: MariaDB and the SQL Server stand-in first (scripts/db-start.sh), then builds
# 001_NorreNor when its output is missing or older than its sources, and runs NorreNor.exe under Mono,
# under Xvfb when there is no $DISPLAY. The program's start form checks the licence (Features.lic beside
# the program); without one it shows the licence message and ends. Under Xvfb nobody can click that
# message away, so there the run is stopped after NORRENOR_START_TIMEOUT seconds (default 60).
set -euo pipefail
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
export MONO_IOMAP=all

need=()
command -v mono >/dev/null 2>&1 || need+=(mono-complete)
command -v xvfb-run >/dev/null 2>&1 || need+=(xvfb xauth)
command -v mariadbd >/dev/null 2>&1 || command -v mysqld >/dev/null 2>&1 || need+=(mariadb-server mariadb-client)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

bash scripts/db-start.sh >/dev/null

SRC=001_NorreNor/src
EXE=$SRC/bin/Debug/net48/NorreNor.exe
if [ ! -f "$EXE" ] || [ -n "$(find "$SRC" 003_Common/src 002_DAL/src stubs -path '*/bin' -prune -o -path '*/obj' -prune -o \
      -newer "$EXE" \( -name '*.vb' -o -name '*.resx' -o -name '*.vbproj' \) -print -quit)" ]; then
  dotnet build "$SRC/NorreNor.vbproj" -nologo -v q -clp:ErrorsOnly
fi

cd "$(dirname "$EXE")"
if [ -n "${DISPLAY:-}" ]; then
  exec mono NorreNor.exe "$@"
fi
set +e
xvfb-run -a -s "-screen 0 1600x1000x24" timeout "${NORRENOR_START_TIMEOUT:-60}" mono NorreNor.exe "$@"
rc=$?
set -e
if [ $rc -eq 124 ]; then
  echo "start: stopped after ${NORRENOR_START_TIMEOUT:-60}s under Xvfb (a window was waiting for someone to click it)" >&2
  rc=0
fi
exit $rc
