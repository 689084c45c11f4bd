#!/usr/bin/env bash
# Builds the program, its stand-ins and its tests, starts the SQL Server stand-in when it is built,
# runs the tests under Mono and Xvfb, and ends with a line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
if ! dotnet build HR.slnx -nologo -clp:ErrorsOnly; then
    echo "build failed"; echo "0 passed, 1 failed"; exit 1
fi
SQL=stubs/SqlServer/run.sh
if [ -x "$SQL" ]; then "$SQL" start || { echo "SQL Server stand-in did not start"; echo "0 passed, 1 failed"; exit 1; }; fi
(cd bin && xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe Tests.dll -noappdomain -parallel none -xml ../obj/test-results.xml)
rc=$?
if [ -x "$SQL" ]; then "$SQL" stop; fi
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
