#!/usr/bin/env bash
# Builds everything and runs the tests under Mono (README's test command).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build SalesTracker.slnx -nologo -v q
runner="$(ls -d ${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net452)/xunit.console.exe"
rc=0
MONO_IOMAP=all xvfb-run -a mono "$runner" tests/bin/Debug/net48/SalesTracker.Tests.dll -noappdomain -parallel none -xml tests/bin/results.xml "$@" || rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as E
a = E.parse("tests/bin/results.xml").getroot().find("assembly")
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {int(a.get('skipped'))} skipped")
PY
exit $rc
