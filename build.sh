#!/usr/bin/env bash
# Builds everything: the kernel32 stand-in, 管理系统 with the stand-ins it uses, the SQL Server stand-in,
# the three interop libraries, the example and the tests. Output goes to out/.
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p out/app out/tests/part
gcc -shared -fPIC -O2 -o out/app/libkernel32.so stubs/kernel32/kernel32.c
cp out/app/libkernel32.so out/tests/part/
for project in stubs/sqlserver/sqlserver.vbproj 管理系统/管理系统.vbproj tests/part/PartTests.vbproj \
               grdesLib/grdesLib.csproj zenroTro/zenroTro.csproj AxzenroTro/AxzenroTro.csproj \
               tests/interop/InteropTests.csproj examples/interop/Example.csproj; do
    dotnet build -nologo -clp:ErrorsOnly "$project"
done
