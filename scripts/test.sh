#!/usr/bin/env bash
# Builds the page and its tests, starts the site (scripts/site.sh), runs the tests under Mono with
# xunit's console runner, stops the site if it started it, and fails when a test fails.
set -uo pipefail
top=$(cd "$(dirname "$0")/.." && pwd)
RUN_DIR=${RUN_DIR:-/tmp/assessment-view}
dotnet build "$top/tests/App.Tests.vbproj" -nologo -v q || exit 1

was_running=no
[ -f "$RUN_DIR/nginx.pid" ] && kill -0 "$(cat "$RUN_DIR/nginx.pid")" 2>/dev/null && was_running=yes
"$top/scripts/site.sh" start || { "$top/scripts/site.sh" stop; exit 1; }

packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  "$top/tests/bin/Debug/net48/App.Tests.dll" -parallel none -noshadow | tee "$RUN_DIR/tests.log"
rc=${PIPESTATUS[0]}
[ $was_running = yes ] || "$top/scripts/site.sh" stop

# The plain closing line: N passed, N failed.
summary=$(grep -oE 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' "$RUN_DIR/tests.log" | tail -n 1)
if [ -n "$summary" ]; then
  read -r total errors failed skipped < <(echo "$summary" | tr -dc '0-9 ,' | tr ',' ' ')
  echo "$((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
fi
exit $rc
