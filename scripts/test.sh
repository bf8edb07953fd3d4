#!/usr/bin/env bash
# The test command: builds everything, starts MariaDB, the SQL Server stand-in and the FTP server in a
# fresh run folder, runs the tests with xunit's console runner under Mono and Xvfb, and stops the services.
set -eu
top=$(cd "$(dirname "$0")/.." && pwd)
cd "$top"
bash scripts/build.sh
export BRIMELIA_RUN=$(mktemp -d /tmp/brimelia-test.XXXX)
# On a failure the services' logs are shown before the run folder goes.
trap 'bash "$top/scripts/services.sh" stop; [ "${rc:-1}" = 0 ] || tail -n 20 "$BRIMELIA_RUN"/*.log; rm -rf "$BRIMELIA_RUN"' EXIT
bash scripts/services.sh start
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
runner="$packages/xunit.runner.console/2.9.3/tools/net48"
set +e
MONO_IOMAP=all xvfb-run -a mono "$runner/xunit.console.exe" tests/bin/Debug/net48/BrimeLia.Tests.dll \
  -noappdomain -parallel none -xml "$BRIMELIA_RUN/results.xml" "$@"
rc=$?
set -e
python3 - "$BRIMELIA_RUN/results.xml" <<'PY' || true
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print(f"{int(a.get('passed') or 0)} passed, {int(a.get('failed') or 0)} failed, {int(a.get('skipped') or 0)} skipped")
PY
exit $rc
