#!/usr/bin/env bash
# The test command: starts MariaDB and the stand-in servers if they are not running, builds, and runs
# the xunit tests under Mono on a virtual display (a run that hangs on a dialog is stopped).
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
bash stubs/run-servers.sh
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly
status=0
timeout 1800 xvfb-run -a mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Tests.dll -parallel none -xml run/tests.xml "$@" || status=$?
python3 - <<'PY'
import xml.etree.ElementTree as t
a = t.parse("run/tests.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $status
