#!/usr/bin/env bash
# Starts 管理系统 as a user would: the SQL Server stand-in on the config.ini port with the lasting database
# data/factory.db (unless it is running already), then the program under Mono with the stand-ins of
# stubs/bin on PATH. The Windows folder that holds the licence files is data/windows (windir).
set -euo pipefail
cd "$(dirname "$0")"
[ -f out/app/管理系统.exe ] || bash build.sh
mkdir -p data/windows/system data/windows/system32
port=$(grep -o 'ip=127.0.0.1,[0-9]*' out/app/config.ini | cut -d, -f2)
login=(--uid "$(sed -n 's/^uid=//p' out/app/config.ini | tr -d '\r')" --pwd "$(sed -n 's/^pwd=//p' out/app/config.ini | tr -d '\r')")
if ! (exec 3<>/dev/tcp/127.0.0.1/"$port") 2>/dev/null; then
    dotnet stubs/sqlserver/bin/Debug/net10.0/sqlserver.dll --port "$port" --db data/factory.db --schema 管理系统/schema.sql "${login[@]}" > data/server.log 2>&1 &
    for i in $(seq 100); do grep -q listening data/server.log && break; sleep 0.2; done
fi
export windir=${windir:-$PWD/data/windows}
MONO_IOMAP=all PATH=$PWD/stubs/bin:$PATH mono out/app/管理系统.exe
