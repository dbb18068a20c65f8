#!/usr/bin/env bash
# Builds the program and its tests, starts the local SFTP server, runs each test class in its own
# Mono process under Xvfb (each with a fresh HOME, so a new registry and one drawing of the CAD
# stand-in), and ends with the line "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -c Release -v q -clp:NoSummary || exit 1
[ -f stubs/sftp/start.sh ] && bash stubs/sftp/start.sh
# The runner sits beside Tests.dll and runs it without an app domain of its own: unloading that
# domain could catch Mono's timer thread (the registry's delayed save) and hang at the end.
cp -n "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Release/net48/
runner=xunit.console.exe
out=$(mktemp -d)
classes=$(grep -h -oP '^Public Class \K[^\s(]+' tests/*.vb | sort -u)
# $1: the class's own X display number (parallel xvfb-run -a calls could pick the same one), $2: the class.
run_class() {
  local home rc
  cd tests/bin/Release/net48 || return
  # Mono 6.8 now and then aborts in its own runtime (a double free) and its crash reporter hangs,
  # and under load a class may find no X display: such a class is run once more, in a fresh process.
  for try in 1 2; do
    home=$(mktemp -d); mkdir -p "$home/.fonts"
    HOME="$home" MONO_IOMAP=all xvfb-run -a -n "$1" \
      timeout -s KILL 300 mono "$runner" Tests.dll -noshadow -noappdomain -class "$2" -xml "$out/$2.xml" > "$out/$2.log" 2>&1
    rc=$?; [ -s "$out/$2.xml" ] && ! grep -q "Could not open display" "$out/$2.log" && break
  done
  echo "$2: exit $rc"; grep -E '\[FAIL\]' "$out/$2.log"
}
export -f run_class
export runner out
printf '%s\n' $classes | nl -v 200 -w1 -s' ' | xargs -P "${TEST_JOBS:-4}" -L1 bash -c 'run_class "$0" "$1"'
[ -f stubs/sftp/stop.sh ] && bash stubs/sftp/stop.sh
python3 - "$out" $classes <<'PY'
import sys, os, xml.etree.ElementTree as ET
p = f = 0
for c in sys.argv[2:]:
    x = os.path.join(sys.argv[1], c + ".xml")
    try:
        for a in ET.parse(x).getroot().findall("assembly"):
            p += int(a.get("passed", 0)); f += int(a.get("failed", 0)) + int(a.get("errors", 0) or 0)
    except Exception:
        print(c + ": no result (crashed or timed out)"); f += 1
print(f"{p} passed, {f} failed")
sys.exit(1 if f or p == 0 else 0)
PY
