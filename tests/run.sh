#!/usr/bin/env bash
# Builds the program, its stand-ins and its tests, starts the SQL Server stand-in when it is built,
# runs the tests under Mono and Xvfb, and ends with a line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
if ! dotnet build HR.slnx -nologo -clp:ErrorsOnly; then
    echo "build failed"; echo "0 passed, 1 failed"; exit 1
fi
if ! dotnet build stubs/SqlServer/SqlServer.vbproj -c Release -nologo -clp:ErrorsOnly; then
    echo "build failed"; echo "0 passed, 1 failed"; exit 1
fi
# The SQL Server stand-in on 127.0.0.1:1433 (HR_SQL_PORT names another), with a fresh data folder.
export HR_SQL_PORT=${HR_SQL_PORT:-1433}
data=$(mktemp -d)
dotnet stubs/SqlServer/bin/SqlServer.dll $HR_SQL_PORT "$data" > obj/sqlserver.log 2>&1 &
sql=$!
for i in $(seq 100); do grep -q listening obj/sqlserver.log && break; sleep 0.2; done
(cd bin && timeout 3000 xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe Tests.dll -noappdomain -parallel none -xml ../obj/test-results.xml)
rc=$?
kill $sql; rm -rf "$data"
python3 - <<'PY'
import xml.etree.ElementTree as ET
try:
    a = ET.parse("obj/test-results.xml").getroot().find("assembly")
    total, failed = int(a.get("total")), int(a.get("failed")) + int(a.get("errors"))
    print(f"{total - failed - int(a.get('skipped'))} passed, {failed} failed")
except Exception as e:
    print("no test results:", e); print("0 passed, 1 failed")
PY
exit $rc
