#!/usr/bin/env bash
# Runs the xunit tests under Mono (GUI tests under Xvfb) and prints "N passed, N failed" last.
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe 2>/dev/null)
shopt -s nullglob
dlls=(bin/tests/*.Tests.dll)
if [ ${#dlls[@]} -eq 0 ] || [ -z "$runner" ]; then echo "0 passed, 0 failed"; exit 0; fi
rm -f bin/tests/results.xml
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "${dlls[@]}" -noshadow -parallel none -xml bin/tests/results.xml
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
try:
    r = ET.parse("bin/tests/results.xml").getroot()
    p = sum(int(a.get("passed", 0)) for a in r.iter("assembly"))
    f = sum(int(a.get("failed", 0)) + int(a.get("errors", 0)) for a in r.iter("assembly"))
    s = sum(int(a.get("skipped", 0)) for a in r.iter("assembly"))
except Exception:
    p, f, s = 0, 1, 0
print(f"{p} passed, {f} failed" + (f", {s} skipped" if s else ""))
PY
exit $rc
