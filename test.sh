#!/usr/bin/env bash
# Builds both programs, the stand-ins and the tests, then runs the tests under Xvfb.
# Needs: dotnet, mono-complete, libgdiplus, xvfb (see .ci/run).
set -eu
cd "$(dirname "$0")"
dotnet build RaldeRaUp.slnx -nologo -v q
find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48 -maxdepth 1 -type f -exec cp {} bin/ \;
export MONO_IOMAP=all ALSA_CONFIG_PATH=/usr/share/alsa/alsa.conf:$PWD/stubs/alsa/asound.conf
# the SQL Server stand-in, on a fresh database of its own
rm -f /tmp/raldera-test.db
mono bin/stubs/SqlServerStandIn.exe 14330 /tmp/raldera-test.db 002_Mainprogram/data/db/schema.sql > /tmp/raldera-sqlserver.log 2>&1 &
sql=$!
trap 'kill $sql 2>/dev/null || true' EXIT
for i in $(seq 60); do (echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.5; done
cd bin
# each test class in a process of its own: the forms' default instances live as long as the process
rc=0
rm -f ../test-results-*.xml
for c in $(sed -n 's/^Public Class \([A-Za-z]*Tests\)$/\1/p' ../tests/*.vb); do
  xvfb-run -a -s "-screen 0 1280x800x24" mono xunit.console.exe Tests.dll -noshadow -noappdomain -parallel none \
    -class "Tests.$c" -xml "../test-results-$c.xml" || rc=1
done
cd ..
python3 - <<'PY'
import glob, xml.etree.ElementTree as ET
p = f = 0
for x in glob.glob('test-results-*.xml'):
    a = ET.parse(x).getroot().find('assembly')
    p += int(a.get('passed')); f += int(a.get('failed')) + int(a.get('errors') or 0)
print(f"{p} passed, {f} failed")
PY
exit $rc
