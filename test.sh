#!/usr/bin/env bash
# Builds the program and its tests and runs the tests under Mono (Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
. .ci/install
dotnet build tests/Ralvovan.Tests -c Release -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
cmd=(mono "$runner" tests/Ralvovan.Tests/bin/Release/net48/Ralvovan.Tests.dll -parallel none -noshadow -xml tests/results.xml "$@")
[ -n "${DISPLAY:-}" ] || cmd=(xvfb-run -a -s "-screen 0 1280x1024x24" "${cmd[@]}")
rc=0
MONO_IOMAP=all "${cmd[@]}" || rc=$?
python3 - <<'PY' || true
import xml.etree.ElementTree as ET
a = ET.parse("tests/results.xml").getroot().find("assembly")
print("%s passed, %s failed, %s skipped" % (a.get("passed"), a.get("failed"), a.get("skipped")))
PY
exit $rc
