#!/bin/bash
# Builds the program and its tests, runs the tests under Xvfb and prints "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
dotnet build tests/AlnoLia.Tests/AlnoLia.Tests.vbproj -c Release -nologo -v q
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
out=tests/AlnoLia.Tests/bin/Release/net48
set +e
# Mono itself has been seen to crash at start (heap corruption) now and then: a run that wrote no
# results is run once more.
for try in 1 2; do
  rm -f /tmp/alnolia-tests.xml
  MONO_IOMAP=all setsid timeout 1800 xvfb-run -a mono "$runner" "$out/AlnoLia.Tests.dll" -parallel none -noshadow -xml /tmp/alnolia-tests.xml &
  run=$!
  # It has also been seen to crash on its way out, after writing the results, and then hang with the
  # output held open: once the results are written, the run has 30 s to end before its group is killed.
  while kill -0 $run 2>/dev/null && [ ! -s /tmp/alnolia-tests.xml ]; do sleep 1; done
  for i in $(seq 30); do kill -0 $run 2>/dev/null && sleep 1; done
  kill -9 -- -$run 2>/dev/null
  wait $run
  code=$?
  [ -s /tmp/alnolia-tests.xml ] && break
done
set -e
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse('/tmp/alnolia-tests.xml').getroot().find('assembly')
print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
exit $code
