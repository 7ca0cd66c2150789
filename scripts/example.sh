#!/usr/bin/env bash
# Runs the host example (examples/Anfitrion) on the sample terminal, with MariaDB as in start.sh.
# The director's password of the sample data is 1234.
set -euo pipefail
cd "$(dirname "$0")/.."
source scripts/db.sh
dotnet build examples/Anfitrion/Anfitrion.vbproj -nologo -v q
db_start
run_sample examples/Anfitrion/bin/Debug/net48/Anfitrion.exe
