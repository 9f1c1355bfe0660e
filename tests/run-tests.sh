#!/usr/bin/env bash
# Builds everything and runs the VB tests under Mono, with the project's own MariaDB (a fresh
# data folder), an Xvfb display and the printer (as root: cupsd, lpadmin); ends with the line
# "N passed, N failed, N skipped". Arguments go to the xunit runner.
set -uo pipefail
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
export CADASTRO_DB_PORTA=${CADASTRO_DB_PORTA:-3317}
DBDIR=$(mktemp -d /tmp/cadastro-test-db.XXXXXX)
DISPLAY_NUM=${DISPLAY_NUM:-97}
cleanup() {
  [ -n "${XVFB_PID:-}" ] && kill "$XVFB_PID" 2>/dev/null
  db/start-mariadb.sh stop "$DBDIR" "$CADASTRO_DB_PORTA"
  rm -rf "$DBDIR"
}
trap cleanup EXIT

dotnet build tests/CadastroTests.vbproj -c Release -nologo -v:q || exit 2
# The screens read and write pt-BR numbers and dates.
export LANG=pt_BR.UTF-8 MONO_IOMAP=all

Xvfb ":$DISPLAY_NUM" -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
XVFB_PID=$!
for i in $(seq 1 50); do [ -S "/tmp/.X11-unix/X$DISPLAY_NUM" ] && break; sleep 0.1; done
export DISPLAY=":$DISPLAY_NUM"

db/start-mariadb.sh "$DBDIR" "$CADASTRO_DB_PORTA" || exit 3
Relatorio.UI/start-printer.sh || exit 4

RUNNER=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
mono --debug "$RUNNER" tests/bin/Release/net48/CadastroTests.dll -parallel none -noshadow -xml "$DBDIR/results.xml" "$@"
RC=$?
python3 - "$DBDIR/results.xml" <<'PY' || RC=1
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
exit $RC
