#!/usr/bin/env bash
# Builds the whole solution and runs every test on a clean checkout, installing what is missing
# (Mono, Xvfb, MariaDB). The tests run under Mono and Xvfb against MariaDB behind the SQL Server stand-in.
set -euo pipefail
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
export MONO_IOMAP=all

need=()
command -v mono >/dev/null 2>&1 || need+=(mono-complete)
command -v xvfb-run >/dev/null 2>&1 || need+=(xvfb xauth)
command -v mariadbd >/dev/null 2>&1 || command -v mysqld >/dev/null 2>&1 || need+=(mariadb-server mariadb-client)
command -v python3 >/dev/null 2>&1 || need+=(python3)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

dotnet build NorreNor.sln -nologo -v q -clp:ErrorsOnly

bash scripts/db-start.sh --fresh
export NORRENOR_CONNSTRING="Data Source=127.0.0.1,${NORRENOR_SQL_PORT:-14330};Initial Catalog=norrenor;User ID=norrenor;Password=norrenor;Encrypt=false"

# The e-mail tests' mail server: on the port of the program's SmtpPort setting (2525), each message to .run/mail.
export NORRENOR_MAIL_DIR="$ROOT/.run/mail"
python3 scripts/smtp-sink.py 2525 "$NORRENOR_MAIL_DIR" &
SMTP_PID=$!
trap 'kill $SMTP_PID 2>/dev/null' EXIT

# The office's file server (FTP), on NORRENOR_FTP_PORT with its files in NORRENOR_FTP_ROOT: Debian's pyftpdlib.
/usr/bin/python3 -c 'import pyftpdlib' 2>/dev/null || {
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq python3-pyftpdlib >/dev/null
}
export NORRENOR_FTP_PORT="${NORRENOR_FTP_PORT:-2121}" NORRENOR_FTP_ROOT="${NORRENOR_FTP_ROOT:-$ROOT/.run/ftp}"
/usr/bin/python3 scripts/ftp-server.py &
FTP_PID=$!
trap 'kill $SMTP_PID $FTP_PID 2>/dev/null' EXIT

PKGS=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
RUNNER="$PKGS/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
mkdir -p "$ROOT/.run"
rm -f "$ROOT"/.run/test-results*.xml
# libgdiplus may abort the whole process natively (a double free in its font code, while the finalizer thread
# deletes fonts): each test class runs in a process of its own, and a class whose process died before it wrote
# its results (not one whose tests failed) runs again, twice at most. Arguments, if any, go to one run instead.
# Mono may also hang on its way out (its timer thread aborted while it shuts down): a run is stopped after
# NORRENOR_TEST_TIMEOUT seconds (300) and counts as one that died.
run() { xvfb-run -a -s "-screen 0 1600x1000x24" timeout -k 10 "${NORRENOR_TEST_TIMEOUT:-300}" mono "$RUNNER" tests/bin/Debug/net48/Tests.dll -parallel none -noshadow "$@"; }
set +e
if [ $# -gt 0 ]; then
  run -xml "$ROOT/.run/test-results.xml" "$@"
  rc=$?
else
  rc=0
  for cls in $(grep -l "<Fact>" tests/*.vb | xargs sed -n 's/^Public Class \([A-Za-z0-9_]*\).*/\1/p'); do
    out="$ROOT/.run/test-results-$cls.xml"
    for try in 1 2 3; do
      run -class "Tests.$cls" -xml "$out"
      r=$?
      [ -s "$out" ] && break
      echo "test.sh: the run of $cls ended without its results (exit $r)" >&2
    done
    [ -s "$out" ] || rc=1
  done
fi
python3 - "$ROOT"/.run/test-results*.xml <<'PY'
import sys, xml.etree.ElementTree as ET
p = f = s = 0
for name in sys.argv[1:]:
    try:
        r = ET.parse(name).getroot()
    except Exception:
        continue
    p += sum(int(a.get('passed', 0)) for a in r.iter('assembly'))
    f += sum(int(a.get('failed', 0)) + int(a.get('errors', 0)) for a in r.iter('assembly'))
    s += sum(int(a.get('skipped', 0)) for a in r.iter('assembly'))
print(f"{p} passed, {f} failed, {s} skipped")
sys.exit(1 if f else 0)
PY
[ $? -eq 0 ] || rc=1
set -e
exit $rc
