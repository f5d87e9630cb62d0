#!/usr/bin/env bash
# The test command: starts MariaDB and the stand-in servers if they are not running, builds, and runs
# the xunit tests under Mono on a virtual display (a run that hangs on a dialog is stopped).
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
export FONTCONFIG_FILE="$PWD/example/fonts.conf"   # the forms' designed size (README)
bash stubs/run-servers.sh
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly
# Mono's crash reporter would hang after a native crash of the runtime: report nothing, exit at once.
export MONO_DEBUG=no-gdb-backtrace
run() {
    timeout 900 xvfb-run -a mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
        tests/bin/Tests.dll -parallel none -xml run/tests.xml "$@"
}
status=0
run "$@" || status=$?
if [ $status -gt 1 ]; then   # the runtime itself crashed (not a failed test): one more run
    echo "test run ended with status $status; running again"
    status=0
    run "$@" || status=$?
fi
python3 - <<'PY'
import xml.etree.ElementTree as t
a = t.parse("run/tests.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $status
