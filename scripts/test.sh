#!/usr/bin/env bash
# Builds all five parts and runs both test projects under Mono (on an Xvfb of its own where there
# is no display), one test class at a time with a time limit, so that a test stopped at a dialog fails
# alone. Ends with the line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all LANG=en_NZ.UTF-8
dotnet build EVNEFEN.slnx -nologo -v:q -clp:ErrorsOnly || { echo "0 passed, 1 failed"; exit 1; }
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
mkdir -p tests/results; rm -f tests/results/*.log
passed=0; failed=0
if [ -z "${DISPLAY:-}" ]; then  # one X server of our own for the whole run
  for n in $(seq 60 99); do [ -e /tmp/.X$n-lock ] || break; done
  Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 & xvfb=$!
  trap 'kill $xvfb 2>/dev/null' EXIT; export DISPLAY=:$n; sleep 2
fi
run() { # dll class
  local dir=$(dirname "$1") name=$(basename "$1" .dll) log=tests/results/$2.log
  ( cd "$dir" && timeout 600 mono "$runner" "$name.dll" -noshadow -parallel none -appdomains denied -class "$2" ) > "$log" 2>&1
  grep -qE "Total: 0$" "$log" && return
  local line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" "$log" | tail -1)
  if [ -z "$line" ]; then failed=$((failed+1)); echo "$2: stopped without a summary (time limit or crash)"; tail -5 "$log"; return; fi
  local total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line") err=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
  local fail=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line") skip=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
  passed=$((passed + total - fail - skip)); failed=$((failed + fail + err))
  [ $((fail + err)) -eq 0 ] && echo "$2: $total passed" || { echo "$2: $fail failed"; grep -E "\[FAIL\]" -A6 "$log"; }
}
for p in EVNEFEN.Tests:vb Libraries.Tests:cs; do
  name=${p%%:*}; ext=${p##*:}
  dll=tests/$name/bin/Debug/net48/$name.dll
  out=$(grep -oP 'Remove="\K[^"]+' tests/$name/$name.*proj | tr '\\' '/')
  for f in $(cd tests/$name && ls *.$ext); do
    grep -qxF "$f" <<<"$out" && continue
    for c in $(grep -oP '^\s*Public Class \K\w+|^\s*public class \K\w+' tests/$name/$f); do
      grep -qE '<Fact|\[Fact|<Theory|\[Theory' tests/$name/$f || continue
      run "$dll" "$(grep -oP '^namespace \K[\w.]+' tests/$name/$f || echo EVNEFEN.Tests).$c"
    done
  done
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
