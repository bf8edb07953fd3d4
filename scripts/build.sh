#!/usr/bin/env bash
# Builds the program with its stand-ins, the SQL Server stand-in and the tests (dotnet SDK, net48).
set -eu
top=$(cd "$(dirname "$0")/.." && pwd)
cd "$top"
dotnet build -nologo -v q stubs/SqlServer/SqlServer.vbproj
dotnet build -nologo -v q tests/BrimeLia.Tests.vbproj
