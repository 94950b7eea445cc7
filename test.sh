#!/usr/bin/env bash
# Builds both programs, the stand-ins and the tests, then runs the tests under Xvfb.
# Needs: dotnet, mono-complete, libgdiplus, xvfb (see .ci/run).
set -eu
cd "$(dirname "$0")"
dotnet build RaldeRaUp.slnx -nologo -v q
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* bin/
export MONO_IOMAP=all ALSA_CONFIG_PATH=/usr/share/alsa/alsa.conf:$PWD/stubs/alsa/asound.conf
# the SQL Server stand-in, on a fresh database of its own
rm -f /tmp/raldera-test.db
mono bin/stubs/SqlServerStandIn.exe 14330 /tmp/raldera-test.db 002_Mainprogram/data/db/schema.sql > /tmp/raldera-sqlserver.log 2>&1 &
sql=$!
trap 'kill $sql 2>/dev/null || true' EXIT
for i in $(seq 60); do (echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.5; done
cd bin
rc=0
xvfb-run -a -s "-screen 0 1280x800x24" mono xunit.console.exe Tests.dll -noshadow -noappdomain -parallel none -xml ../test-results.xml || rc=$?
cd ..
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse('test-results.xml').getroot().find('assembly')
print(f"{a.get('passed')} passed, {a.get('failed')} failed")
PY
exit $rc
