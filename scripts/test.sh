#!/usr/bin/env bash
# Builds Permisos and its tests, starts a MariaDB server of their own with the schemas, and runs
# the tests under Xvfb with Mono. The xunit runner is copied beside the tests, so that the program's
# folder (Application.StartupPath) is the tests' own output folder.
set -euo pipefail
cd "$(dirname "$0")/.."
source scripts/db.sh
dotnet build tests/Tests.vbproj -nologo -v q
out=tests/bin/Debug/net48
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
cp -r "$packages/xunit.runner.console/2.9.3/tools/net48/." "$out/"
db_start
export MONO_IOMAP=all
set +e
xvfb-run -a -s "-screen 0 1024x768x24" mono "$out/xunit.console.exe" "$out/Tests.dll" -parallel none "$@" | tee "$out/salida.txt"
status=${PIPESTATUS[0]}
set -e
# The runner's totals as the plain closing line "N passed, N failed".
awk '/Total:/ { gsub(",", ""); print $3 - $5 - $7 - $9 " passed, " $5 + $7 " failed" }' "$out/salida.txt"
exit "$status"
