#!/usr/bin/env bash
# Builds both programs and runs all their tests under Mono, on a virtual X display, with the
# stand-ins of stubs/. Ends with the runner's counts as "N passed, N failed".
set -u
top=$(cd "$(dirname "$0")" && pwd)
cd "$top" || exit 1
dotnet build All.slnx -v q -nologo || exit 1
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
mkdir -p run
export XDG_CONFIG_HOME="$top/run/config" XDG_DATA_HOME="$top/run/config"
rm -rf run/config run/results.xml
xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" \
  001_EasyBCD/tests/bin/Debug/net48/EasyBCD.Tests.dll \
  002_FileDownloaderTester/tests/bin/Debug/net48/FileDownloaderTester.Tests.dll \
  -parallel none -noshadow -xml run/results.xml
status=$?
python3 - <<'PY' || status=1
import xml.etree.ElementTree as ET
found = ET.parse("run/results.xml").getroot().findall("assembly")
print("%d passed, %d failed" % (sum(int(a.get("passed")) for a in found), sum(int(a.get("failed")) + int(a.get("errors", 0)) for a in found)))
PY
exit $status
