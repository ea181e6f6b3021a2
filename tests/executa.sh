#!/usr/bin/env bash
# Builds the program and the tests, then runs the tests under Mono + Xvfb + openbox.
# Prints the closing line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build tests/PrisaTec.Tests.vbproj -nologo -v q || exit 1
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export LANG=pt_BR.UTF-8 MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
# openbox is the window manager: it activates the windows as a desktop does.
timeout 2400 xvfb-run -a bash -c 'openbox >/dev/null 2>&1 & sleep 1; mono "$0" tests/bin/Debug/net48/PrisaTec.Tests.dll -noappdomain -xml tests/bin/resultado.xml' "$runner"
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
try:
    r = ET.parse("tests/bin/resultado.xml").getroot()
    t = sum(int(a.get("total", 0)) for a in r.iter("assembly"))
    f = sum(int(a.get("failed", 0)) + int(a.get("errors", 0)) for a in r.iter("assembly"))
    s = sum(int(a.get("skipped", 0)) for a in r.iter("assembly"))
    print(f"{t - f - s} passed, {f} failed")
except Exception as e:
    print("0 passed, 1 failed")
PY
exit $rc
