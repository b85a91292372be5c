#!/usr/bin/env bash
# Builds everything and runs all tests: the SQL Server stand-in is started on a new database for them,
# the tests run under Mono in a virtual X display. Ends with the line "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
bash build.sh
export MONO_IOMAP=all PATH=$PWD/stubs/bin:$PATH
work=$(mktemp -d)
port=$(grep -o 'ip=127.0.0.1,[0-9]*' 管理系统/config.ini | cut -d, -f2)
login=(--uid "$(sed -n 's/^uid=//p' 管理系统/config.ini | tr -d '\r')" --pwd "$(sed -n 's/^pwd=//p' 管理系统/config.ini | tr -d '\r')")
dotnet stubs/sqlserver/bin/Debug/net10.0/sqlserver.dll --port "$port" --db "$work/factory.db" --schema 管理系统/schema.sql "${login[@]}" > "$work/server.log" 2>&1 &
server=$!
trap 'kill $server 2>/dev/null' EXIT
for i in $(seq 100); do grep -q listening "$work/server.log" && break; sleep 0.2; done
grep -q listening "$work/server.log" || { cat "$work/server.log"; exit 1; }
status=0
timeout 1200 xvfb-run -a mono out/tests/part/xunit.console.exe out/tests/part/PartTests.dll -parallel none -noshadow -xml "$work/part.xml" || status=1
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/interop/bin/Debug/net48/InteropTests.dll -parallel none -xml "$work/interop.xml" || status=1
passed=0 failed=0
for xml in "$work"/*.xml; do
    passed=$((passed + $(grep -o 'passed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)))
    failed=$((failed + $(grep -o 'failed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9) + $(grep -o 'errors="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)))
done
echo "$passed passed, $failed failed"
exit $status
