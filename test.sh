#!/usr/bin/env bash
# Runs the xunit tests under Mono (GUI tests under Xvfb), one process per test assembly,
# and prints "N passed, N failed" last. The Xvfb screen is a laptop's 1366x768, on which some dialogs are larger than the screen.
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe 2>/dev/null)
shopt -s nullglob
dlls=(bin/tests/*.Tests.dll)
if [ ${#dlls[@]} -eq 0 ] || [ -z "$runner" ]; then echo "0 passed, 0 failed"; exit 0; fi
rm -f bin/tests/*.results.xml
rc=0
run() { # Mono may hang unloading a test AppDomain after the tests ended: then the run is repeated without one.
  xvfb-run -a -s "-screen 0 1366x768x24" timeout -k 10 "$2" mono "$runner" "$1" -noshadow -parallel none \
    -xml "${1%.dll}.results.xml" "${@:3}"
}
for dll in "${dlls[@]}"; do
  run "$dll" 300; r=$?
  if [ ! -f "${dll%.dll}.results.xml" ]; then run "$dll" 600 -appdomains denied; r=$?; fi
  [ $r -eq 0 ] || rc=1
done
python3 - "${dlls[@]}" <<'PY'
import sys, xml.etree.ElementTree as ET
p = f = s = 0
for dll in sys.argv[1:]:
    try:
        r = ET.parse(dll[:-4] + ".results.xml").getroot()
        p += sum(int(a.get("passed", 0)) for a in r.iter("assembly"))
        f += sum(int(a.get("failed", 0)) + int(a.get("errors", 0)) for a in r.iter("assembly"))
        s += sum(int(a.get("skipped", 0)) for a in r.iter("assembly"))
    except Exception:
        print("no results from " + dll)
        f += 1
print(f"{p} passed, {f} failed" + (f", {s} skipped" if s else ""))
PY
exit $rc
