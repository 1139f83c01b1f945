#!/usr/bin/env bash
# Builds App and Tests, runs the tests under Mono and prints "N passed, N failed".
# Creating a form needs a display: run it under xvfb-run where there is no screen.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build Tests.vbproj -nologo -v q
runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3" -name xunit.console.exe -path '*net48*' | head -1)
status=0
mono "$runner" bin/Debug/net48/Tests.dll -noshadow -xml bin/results.xml || status=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("bin/results.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
PY
exit $status
