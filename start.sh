#!/usr/bin/env bash
# Starts the SQL Server stand-in on 127.0.0.1:14330 (databases in ./data) and the kiosk, with the
# fingerprint reader stand-in reading touches from ./lector. Without a display it runs under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build SolnoTia.slnx -nologo -v q
mkdir -p data lector
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServerStandIn.dll 14330 data \
    SOLNOTIA=src/BaseDatos.sql MAESTRA=stubs/SqlServer/Maestra.sql &
servidor=$!
trap 'kill $servidor' EXIT
export DPFP_READER_DIR="$PWD/lector"
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then
    mono SolnoTia.exe
else
    xvfb-run -a -s "-screen 0 1366x768x24" mono SolnoTia.exe
fi
