#!/usr/bin/env bash
# The start command: builds the program, starts MariaDB, the SQL Server stand-in and the FTP server
# (scripts/services.sh), then runs BrimeLia with Mono on this display (use xvfb-run without one).
# The services stay up for the next start; `bash scripts/services.sh stop` stops them.
set -eu
top=$(cd "$(dirname "$0")/.." && pwd)
cd "$top"
dotnet build -nologo -v q stubs/SqlServer/SqlServer.vbproj
dotnet build -nologo -v q src/BrimeLia.vbproj
(echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null || bash scripts/services.sh start
cd src/bin/Debug/net48
MONO_IOMAP=all exec mono BrimeLia.exe
