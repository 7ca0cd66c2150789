#!/usr/bin/env bash
# Starts Permisos on the sample terminal: builds it, starts its MariaDB server with the schemas and
# the sample rows, and runs the program on $DISPLAY, or under Xvfb where there is none.
set -euo pipefail
cd "$(dirname "$0")/.."
source scripts/db.sh
dotnet build src/Permisos.vbproj -nologo -v q
db_start
db_sql gestion < src/Datos/ejemplo.sql
db_sql gestion < stubs/ejemplo.sql
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Debug/net48/Permisos.exe
else
  xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Debug/net48/Permisos.exe
fi
