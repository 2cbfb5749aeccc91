#!/usr/bin/env bash
# Builds everything and runs the tests with xunit's console runner under Mono and Xvfb.
# The tests start the SQL Server stand-in themselves. Ends with the line "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build SolnoTia.slnx -nologo -v q || exit 1
paquetes=$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: //')
resultados=tests/bin/resultados.xml
xvfb-run -a -s "-screen 0 1366x768x24" mono "$paquetes/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/bin/Debug/net48/SolnoTia.Tests.dll -parallel none -xml "$resultados"
rc=$?
pkill -f "SqlServerStandIn.dll .*solnotia-pruebas" || true
if [ -f "$resultados" ]; then
    aprobados=$(grep -o 'passed="[0-9]*"' "$resultados" | head -1 | tr -dc 0-9)
    fallados=$(grep -o 'failed="[0-9]*"' "$resultados" | head -1 | tr -dc 0-9)
    echo "${aprobados:-0} passed, ${fallados:-0} failed"
fi
exit $rc
