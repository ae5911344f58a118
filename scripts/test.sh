#!/usr/bin/env bash
# Builds all five parts and runs both test projects under Mono (and Xvfb where there is no
# display). Ends with the line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all LANG=en_AU.UTF-8
dotnet build EVNEFEN.slnx -nologo -v:q -clp:ErrorsOnly || { echo "0 passed, 1 failed"; exit 1; }
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
mkdir -p tests/results
passed=0; failed=0
for t in tests/EVNEFEN.Tests/bin/Debug/net48/EVNEFEN.Tests.dll tests/Libraries.Tests/bin/Debug/net48/Libraries.Tests.dll; do
  name=$(basename "$t" .dll)
  ( cd "$(dirname "$t")" && if [ -n "${DISPLAY:-}" ]; then timeout 1500 mono "$runner" "$name.dll" -noshadow;
    else timeout 1500 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$name.dll" -noshadow; fi ) > "tests/results/$name.log" 2>&1
  rc=$?
  cat "tests/results/$name.log" | grep -vE '^\s*$' | tail -40
  line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" "tests/results/$name.log" | tail -1)
  if [ -z "$line" ]; then failed=$((failed+1)); echo "$name: no summary (exit $rc)"; continue; fi
  total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); err=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
  fail=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line"); skip=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
  passed=$((passed + total - fail - skip)); failed=$((failed + fail + err))
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
