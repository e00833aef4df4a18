#!/bin/bash
# Builds every project of the suite and runs each part's xunit tests under Mono inside xvfb-run; prints the totals.
cd "$(dirname "$0")"
set -o pipefail
dotnet build Suite.slnx -v q -nologo 2>&1 | grep -E "error|Warn|Error" | grep -v "warning" ; [ ${PIPESTATUS[0]} -eq 0 ] || exit 1
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)
export MONO_IOMAP=all LANG=ja_JP.UTF-8
passed=0; failed=0; rc=0
for dll in tests/*.Tests/bin/Debug/net48/*.Tests.dll; do
  out=$(cd "$(dirname "$dll")" && timeout 900 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner/xunit.console.exe" "$(basename "$dll")" -parallel none -noshadow -noappdomain 2>&1)
  r=$?
  echo "$out" | grep -vE "Gtk-WARNING|Using the fallback|^$"
  line=$(echo "$out" | grep -E "Total: [0-9]+" | tail -1)
  if [ -z "$line" ]; then echo "no result from $dll (exit $r)"; rc=1; continue; fi
  t=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); e=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
  f=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/'); s=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
  passed=$((passed + t - f - s)); failed=$((failed + f + e))
  [ $r -eq 0 ] || rc=1
done
echo "$passed passed, $failed failed"
[ $failed -eq 0 ] && exit $rc || exit 1
