#!/usr/bin/env bash
# Builds both programs and their test projects, then runs every test under a virtual display.
set -uo pipefail
cd "$(dirname "$0")"
# Windows Forms needs a display: without one, run this script again inside a virtual one.
[ -n "${DISPLAY:-}" ] || exec xvfb-run -a "$0" "$@"
export MONO_IOMAP=all
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.22.0/tools/nunit3-console.exe"
status=0 passed=0 failed=0
for t in PlateLayOut Dramelio32; do
  # Mono's file dialog remembers its last folder in the home folder: each run starts from a new one.
  home=$(mktemp -d)
  dotnet build "tests/$t.Tests/$t.Tests.vbproj" -nologo -v q || { status=1; continue; }
  HOME="$home" timeout 600 mono "$runner" "tests/$t.Tests/bin/Debug/net48/$t.Tests.dll" --inprocess --noresult | tee "/tmp/$t.tests.log" || status=1
  summary=$(grep -m1 "Test Count:" "/tmp/$t.tests.log")
  [[ $summary =~ Passed:\ ([0-9]+),\ Failed:\ ([0-9]+) ]] || { status=1; continue; }
  passed=$((passed + BASH_REMATCH[1])) failed=$((failed + BASH_REMATCH[2]))
  rm -rf "$home"
done
echo "Tests: $passed passed, $failed failed"
exit $status
