#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb), builds every part in the build and runs the tests.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth
fi
export MONO_IOMAP=all
dotnet build AkWarm.slnx -c Release
runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe)
rc=0
xvfb-run -a mono "$runner" tests/bin/Release/AkWarmTests.dll -noappdomain -xml tests/bin/Release/results.xml || rc=$?
python3 - <<'PY' || true
import xml.etree.ElementTree as ET
a = ET.parse("tests/bin/Release/results.xml").getroot().find("assembly")
print(f"tests: {a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
exit $rc
