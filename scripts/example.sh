#!/usr/bin/env bash
# Runs the host example (examples/Anfitrion) on the sample terminal, with MariaDB as in start.sh.
# The director's password of the sample data is 1234.
set -euo pipefail
cd "$(dirname "$0")/.."
source scripts/db.sh
dotnet build examples/Anfitrion/Anfitrion.vbproj -nologo -v q
db_start
db_sql gestion < src/Datos/ejemplo.sql
db_sql gestion < stubs/ejemplo.sql
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono examples/Anfitrion/bin/Debug/net48/Anfitrion.exe
else
  xvfb-run -a -s "-screen 0 1024x768x24" mono examples/Anfitrion/bin/Debug/net48/Anfitrion.exe
fi
