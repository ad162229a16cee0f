#!/usr/bin/env bash
# Builds the library, the program and the tests, runs the tests under Xvfb and prints
# "N passed, N failed". Exits non-zero when the build or a test fails.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build F57xx.slnx -c Release -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
out=tests/F57xx.Tests/bin/Release/net48
# The runner sits beside the tests, so the program finds its files beside Application.ExecutablePath.
cp "$(dirname "$runner")"/* "$out"/
set +e
xvfb-run -a mono "$out/xunit.console.exe" "$out/F57xx.Tests.dll" -noshadow -xml test-results.xml
status=$?
set -e
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("test-results.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {a.get('failed')} failed")
PY
exit $status
