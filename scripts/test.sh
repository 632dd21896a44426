#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, starts PostgreSQL and the SQL Server
# stand-in (scripts/services.sh), and runs the tests with Mono under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/NorriFen.Tests.vbproj -nologo -v q
bash scripts/services.sh start
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
status=0
timeout 1200 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/NorriFen.Tests.dll \
    -parallel none -noshadow -xml tests/bin/results.xml || status=$?
# One closing line that counts the results.
total=$(grep -o 'total="[0-9]*"' tests/bin/results.xml | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' tests/bin/results.xml | head -1 | tr -dc 0-9)
echo "$((total - failed)) passed, $failed failed"
exit $status
