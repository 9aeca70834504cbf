#!/usr/bin/env bash
# Builds RaldeLin, its stand-ins and its tests, starts the SQL Server and exchange-rate stand-ins on a
# fresh database, runs every test under Mono and prints "N passed, N failed".
set -u
cd "$(dirname "$0")"
export LANG=es_PE.UTF-8 MONO_IOMAP=all
# OUT, SQL_PORT and TC_PORT let several runs go side by side (defaults: out/, 14330, 14331).
out=${OUT:-$PWD/out}; sqlport=${SQL_PORT:-14330}; tcport=${TC_PORT:-14331}; mkdir -p "$out"
dotnet build stubs/SqlServer/SqlServer.vbproj -o "$out/SqlServer" -v q -nologo || exit 1
dotnet build stubs/TipoCambio/TipoCambio.vbproj -o "$out/TipoCambio" -v q -nologo || exit 1
dotnet build tests/RaldeLin.Tests/RaldeLin.Tests.vbproj -o "$out/tests" -v q -nologo || exit 1
sed -i "s/127.0.0.1,14330/127.0.0.1,$sqlport/; s#127.0.0.1:14331#127.0.0.1:$tcport#" "$out/tests/RaldeLin.Tests.dll.config"

rm -f "$out/test.db"
date +%F" 3.372 3.381" > "$out/tipocambio-test.txt"
export RALDELIN_EXCEL="$out/excel" TIPOCAMBIO_DATOS="$out/tipocambio-test.txt"
rm -rf "$RALDELIN_EXCEL"
dotnet "$out/SqlServer/SqlServer.dll" --port $sqlport --db "$out/test.db" --schema src/BaseDatos --user sa --password Raldelin.Sa2026 > "$out/sqlserver.log" 2>&1 &
sql=$!
dotnet "$out/TipoCambio/TipoCambio.dll" --port $tcport --datos "$TIPOCAMBIO_DATOS" > "$out/tipocambio.log" 2>&1 &
tc=$!
trap 'kill $sql $tc 2>/dev/null' EXIT
for i in $(seq 1 120); do grep -q listo "$out/sqlserver.log" && grep -q listo "$out/tipocambio.log" && break; sleep 0.5; done

# The runner runs beside the tests with their config, so My.Settings reads the program's settings.
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* "$out/tests/"
cp "$out/tests/RaldeLin.Tests.dll.config" "$out/tests/xunit.console.exe.config"
rm -f "$out/results.xml"
# A home of its own: Mono's file dialog reopens the folder it last saw in ~/.mono/mwf_config, and one since
# removed (an old clone's) keeps it from opening.
rm -rf "$out/home"; mkdir -p "$out/home"
HOME="$out/home" timeout -k 30 2700 xvfb-run -a mono "$out/tests/xunit.console.exe" "$out/tests/RaldeLin.Tests.dll" -noappdomain -parallel none -xml "$out/results.xml" "$@"
code=$?
if [ -f "$out/results.xml" ]; then
  passed=$(grep -o 'passed="[0-9]*"' "$out/results.xml" | head -1 | grep -o '[0-9]*')
  failed=$(grep -o 'failed="[0-9]*"' "$out/results.xml" | head -1 | grep -o '[0-9]*')
  echo "${passed:-0} passed, ${failed:-0} failed"
else
  echo "0 passed, 1 failed"; code=1
fi
exit $code
