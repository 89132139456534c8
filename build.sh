#!/usr/bin/env bash
# Builds every project of GalnoZo.slnx and runs the VB tests under mono; prints "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
dotnet build GalnoZo.slnx -nologo -v q -clp:ErrorsOnly
# The native stand-ins (stubs/ksnetcomm, stubs/user32), mapped by <dllmap> in each exe's config.
for d in GalnoZo/bin/Debug JaldaNor/bin/Debug tests/bin/Debug; do
  gcc -shared -fPIC -O2 -o $d/libksnetcomm.so stubs/ksnetcomm/ksnetcomm.c
  gcc -shared -fPIC -O2 -o $d/libuser32stub.so stubs/user32/user32.c
done
export MONO_IOMAP=all
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
set +e
# Through start.sh, as the program starts: its environment (code page 949 among it) is the tests' too.
stubs/DataServer/start.sh timeout 2400 xvfb-run -a mono "$runner" tests/bin/Debug/Tests.dll -noshadow -xml tests/bin/results.xml | tee tests/bin/results.txt
rc=${PIPESTATUS[0]}
set -e
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("tests/bin/results.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors') or 0)} failed")
PY
exit $rc
