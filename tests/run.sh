#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Xvfb with the native stand-in, and
# closes with the line "N passed, N failed". Exits non-zero when a test fails or nothing ran.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -c Release -nologo -v quiet
out="$PWD/tests/bin/Release/net48"
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
export MONO_IOMAP=all DEVICE_STUB_LOG="$out/devices.log"
status=0
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    "$out/Tests.dll" -noshadow -noappdomain -xml "$out/results.xml" "$@" || status=$?
python3 - "$out/results.xml" "$status" <<'PY'
import sys, xml.etree.ElementTree as ET
runner_status = int(sys.argv[2])
try:
    a = ET.parse(sys.argv[1]).getroot().find("assembly")
    passed, failed, errors = int(a.get("passed")), int(a.get("failed")), int(a.get("errors", 0))
except Exception:
    passed, failed, errors = 0, 0, 1
print(f"{passed} passed, {failed + errors} failed")
sys.exit(1 if failed or errors or runner_status or not passed else 0)
PY
