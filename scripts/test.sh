#!/usr/bin/env bash
# Builds everything, starts the services the tests need, runs every test under Mono and prints
# "N passed, N failed"; exits non-zero when the build or a test fails.
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
dotnet build ERAReader.slnx -nologo -v q || { echo "build failed"; echo "0 passed, 1 failed"; exit 1; }
bash scripts/start.sh services || { echo "services failed to start"; echo "0 passed, 1 failed"; exit 1; }
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
passed=0; failed=0
for dll in tests/CSharpTests/bin/Debug/CSharpTests.dll tests/VBTests/bin/Debug/VBTests.dll; do
  [ -f "$dll" ] || { echo "missing $dll"; failed=$((failed+1)); continue; }
  xml=run/$(basename "$dll" .dll).xml
  mono "$runner" "$dll" -nologo -noshadow -parallel none -xml "$xml"
  read p f < <(python3 -c "import sys,xml.etree.ElementTree as E
r=E.parse(sys.argv[1]).getroot()
print(sum(int(a.get('passed')) for a in r.iter('assembly')), sum(int(a.get('failed'))+int(a.get('errors','0')) for a in r.iter('assembly')))" "$xml" 2>/dev/null || echo "0 1")
  passed=$((passed+p)); failed=$((failed+f))
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
