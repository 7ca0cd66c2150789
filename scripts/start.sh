#!/usr/bin/env bash
# Starts Permisos on the sample terminal: builds it, starts its MariaDB server with the schemas and
# the sample rows, and runs the program on $DISPLAY, or under Xvfb where there is none.
set -euo pipefail
cd "$(dirname "$0")/.."
source scripts/db.sh
dotnet build src/Permisos.vbproj -nologo -v q
db_start
run_sample src/bin/Debug/net48/Permisos.exe
