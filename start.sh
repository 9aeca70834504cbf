#!/usr/bin/env bash
# Starts the stand-ins (SQL Server on 127.0.0.1:14330 with the database data/raldelin.db, created from
# src/BaseDatos when missing; the exchange-rate service on 127.0.0.1:14331) and RaldeLin, as its users run it.
set -u
cd "$(dirname "$0")"
export LANG=es_PE.UTF-8 MONO_IOMAP=all
out=$PWD/out; mkdir -p "$out" data
dotnet build stubs/SqlServer/SqlServer.vbproj -o "$out/SqlServer" -v q -nologo || exit 1
dotnet build stubs/TipoCambio/TipoCambio.vbproj -o "$out/TipoCambio" -v q -nologo || exit 1
dotnet build src/RaldeLin.vbproj -o "$out/RaldeLin" -v q -nologo || exit 1
dotnet "$out/SqlServer/SqlServer.dll" --port 14330 --db data/raldelin.db --schema src/BaseDatos --user sa --password Raldelin.Sa2026 > "$out/sqlserver.log" 2>&1 &
sql=$!
dotnet "$out/TipoCambio/TipoCambio.dll" --port 14331 --datos stubs/TipoCambio/tipocambio.txt > "$out/tipocambio.log" 2>&1 &
tc=$!
trap 'kill $sql $tc 2>/dev/null' EXIT
for i in $(seq 1 120); do grep -q listo "$out/sqlserver.log" && grep -q listo "$out/tipocambio.log" && break; sleep 0.5; done
if [ -n "${DISPLAY:-}" ]; then mono "$out/RaldeLin/RaldeLin.exe"; else xvfb-run -a mono "$out/RaldeLin/RaldeLin.exe"; fi
