#!/usr/bin/env bash
# Builds everything and runs the tests under Mono (README's test command).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build SalesTracker.slnx -nologo -v q
runner="$(ls -d ${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net452)/xunit.console.exe"
# Mono's libgdiplus now and then aborts the whole process while freeing a font (a native crash,
# not a test result): such a run, or one that hangs, is made again, at most three times in all.
# Mono's file dialog starts in the last folder it kept in ~/.mono/mwf_config, and hangs when that
# folder is gone (an earlier run's checkout): the tests' dialogs start without it.
rm -f "$HOME/.mono/mwf_config"
for try in 1 2 3; do
  rm -f tests/bin/results.xml
  MONO_IOMAP=all timeout 300 xvfb-run -a mono "$runner" tests/bin/Debug/net48/SalesTracker.Tests.dll -noappdomain -parallel none -xml tests/bin/results.xml "$@" || true
  [ -f tests/bin/results.xml ] && break
done
python3 - <<'PY'
import xml.etree.ElementTree as E
a = E.parse("tests/bin/results.xml").getroot().find("assembly")
failed = int(a.get('failed')) + int(a.get('errors', 0))
print(f"{int(a.get('passed'))} passed, {failed} failed, {int(a.get('skipped'))} skipped")
# The result is what the tests say: Mono may still abort while finalizing forms at exit.
exit(1 if failed or int(a.get('total')) == 0 else 0)
PY
