#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb, libXtst), builds every part in the build and runs the tests.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! ldconfig -p | grep libXtst.so.6 >/dev/null; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth libxtst6
fi
# A printer for print previews and print jobs (Mono prints through CUPS): a PDF printer.
if ! command -v cupsd >/dev/null || [ ! -e /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf
fi
pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -v PDF >/dev/null 2>&1 || { lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF; }
# The print preview selects the printer "Junk" by name, and Mono fails on a name CUPS lacks.
lpstat -v Junk >/dev/null 2>&1 || lpadmin -p Junk -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
export MONO_IOMAP=all
dotnet build AkWarm.slnx -c Release
runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe)
# The runner runs from the tests' folder, so that the program folder the code reads
# (My.Application.Info.DirectoryPath: report templates, snippets) is the one the build filled.
cp "$(dirname "$runner")"/xunit.* tests/bin/Release/
# The tests run as a user of their own (a fresh home folder), so what an earlier run left in the
# per-user folders (a same-named energy library, the file dialog's last folder) is not read.
export HOME="$(mktemp -d)"
rc=0
xvfb-run -a mono tests/bin/Release/xunit.console.exe tests/bin/Release/AkWarmTests.dll -noappdomain -xml tests/bin/Release/results.xml || rc=$?
python3 - <<'PY' || true
import xml.etree.ElementTree as ET
a = ET.parse("tests/bin/Release/results.xml").getroot().find("assembly")
print(f"tests: {a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
exit $rc
