#!/usr/bin/env bash
# Builds every project of the solution and runs the tests under Mono (and Xvfb, for the forms).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build ValmeRex.sln -nologo -clp:ErrorsOnly
# MONO_NO_UNLOAD: the test domain is not unloaded after the last test. Unloading finalizes every
# form the tests left in any order, and a dialog finalized after its owner's font fails under Mono,
# which then times out and ends the runner before the results are written.
export MONO_IOMAP=all MONO_NO_UNLOAD=1
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
rm -f tests/results.xml
status=0
# One test at a time (the screens share one display and one program state); a hang fails the run.
# A run that Mono ends before the results are written (a crash in its GDI+ library) is made once
# more. A failing test writes its results and is not re-run.
for attempt in 1 2; do
  status=0
  timeout 300 xvfb-run -a -s "-screen 0 1400x900x24" mono "$runner" tests/bin/Debug/net48/Tests.dll \
    -noshadow -parallel none -xml tests/results.xml || status=$?
  [ -f tests/results.xml ] && break
done
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("tests/results.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
exit $status
