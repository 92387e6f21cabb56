#!/usr/bin/env bash
# Builds the whole suite and runs every test project under Xvfb with the Italian culture.
# Prints one closing line "N passed, N failed"; exits non-zero when the build or a test fails.
set -u
cd "$(dirname "$0")"
[ -n "${DISPLAY:-}" ] || exec xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" "$0" "$@"
export LANG=it_IT.UTF-8
dotnet build Suite.slnx -v q -nologo 2>&1 | grep -E "error|Warn|Build succeeded|Time Elapsed" | grep -v "warning" 
[ "${PIPESTATUS[0]}" -eq 0 ] || { echo "build failed"; echo "0 passed, 1 failed"; exit 1; }
runner="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0; failed=0; rc=0
for name in $(grep -oE 'tests/[^/"]+\.Tests/' Suite.slnx | cut -d/ -f2); do
  dll=$(ls bin/$name/$name.dll bin/$name/$name.exe 2>/dev/null | head -1)
  out=$(mono "$runner" "$dll" -parallel none -noappdomain 2>&1)
  code=$?
  echo "$out" | grep -vE "^\s*$" | tail -40
  line=$(echo "$out" | grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" | tail -1)
  t=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); f=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
  s=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/'); e=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
  if [ -z "$line" ]; then failed=$((failed+1)); rc=1; echo "$dll: no result"; continue; fi
  passed=$((passed + t - f - s)); failed=$((failed + f + e))
  [ "$code" -eq 0 ] || rc=1
done
echo "$passed passed, $failed failed"
exit $rc
