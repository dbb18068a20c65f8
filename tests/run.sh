#!/usr/bin/env bash
# Builds the program and its tests, starts the local SFTP server, runs xunit under Mono and Xvfb,
# and ends with the line "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -c Release -v q -clp:NoSummary || exit 1
[ -f stubs/sftp/start.sh ] && bash stubs/sftp/start.sh
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all HOME="${TEST_HOME:-$(mktemp -d)}"
mkdir -p "$HOME/.fonts"
xml=$(mktemp)
timeout 2400 xvfb-run -a mono "$runner" tests/bin/Release/net48/Tests.dll -noshadow -xml "$xml"
rc=$?
[ -f stubs/sftp/stop.sh ] && bash stubs/sftp/stop.sh
python3 - "$xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().findall("assembly")
    p = sum(int(x.get("passed", 0)) for x in a); f = sum(int(x.get("failed", 0)) + int(x.get("errors", 0) or 0) for x in a)
except Exception:
    p, f = 0, 1
print(f"{p} passed, {f} failed")
sys.exit(1 if f or p == 0 else 0)
PY
[ $? -eq 0 ] && [ $rc -eq 0 ]
