#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono (in Xvfb where there is no display).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build stubs/SqlServer -nologo -v q
dotnet build src -nologo -v q
dotnet build tests/BDELiteWin.Tests -nologo -v q
out=tests/BDELiteWin.Tests/bin/Debug/net48
results=$(mktemp -d)
mkdir -p "$results/tmp"
trap 'pkill -f "$results" || true' EXIT
export LANG=de_DE.UTF-8 MONO_IOMAP=all PATH="$PWD/stubs:$PATH" XDG_CONFIG_HOME="$results/config" XDG_DATA_HOME="$results/data" TMPDIR="$results/tmp"
run=(mono "$out/xunit.console.exe" "$out/BDELiteWin.Tests.dll" -parallel none -noshadow -xml "$results/results.xml" "$@")
if [ -n "${DISPLAY:-}" ]; then "${run[@]}" || true; else xvfb-run -a -s "-screen 0 1280x1024x24" "${run[@]}" || true; fi
python3 - "$results/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find('assembly')
    passed, failed = int(a.get('passed')), int(a.get('failed')) + int(a.get('errors'))
except Exception:
    passed, failed = 0, 1
print(f'{passed} passed, {failed} failed')
sys.exit(1 if failed or not passed else 0)
PY
