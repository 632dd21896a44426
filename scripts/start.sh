#!/usr/bin/env bash
# Starts PostgreSQL with the sample data and the SQL Server stand-in, then the program on the
# display in DISPLAY (under Xvfb when there is none). Log in as ADMIN with password 1234.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build src/NorriFen.vbproj -nologo -v q
bash scripts/services.sh start
if [ -n "${DISPLAY:-}" ]; then
    exec mono src/bin/Debug/net48/NorriFen.exe
else
    exec xvfb-run -a -s "-screen 0 1280x1024x24" mono src/bin/Debug/net48/NorriFen.exe
fi
