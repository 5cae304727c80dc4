#!/usr/bin/env bash
# The tests: installs what is missing, builds, starts PostgreSQL on a new database and the application, runs every test
# project under Tests/ with the xunit console runner and prints "N passed, N failed".
FRESH_DB=1 source "$(dirname "$0")/setup.sh"
source "$ROOT/scripts/serve.sh"
trap 'kill $(cat "$RUN/fastcgi.pid") $(cat "$RUN/nginx.pid") 2>/dev/null' EXIT
dotnet build "$ROOT/LibCV/example/LibCVExample.csproj" -nologo -v q
passed=0; failed=0
for proj in "$ROOT"/Tests/*/*.Tests.*proj; do
  name=$(basename "${proj%.*}")
  if ! dotnet build "$proj" -nologo -v q; then echo "$name: build failed"; failed=$((failed + 1)); continue; fi
  out=$(mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    "$(dirname "$proj")/bin/Debug/net48/$name.dll" -noshadow 2>&1) || true
  echo "$out"
  summary=$(echo "$out" | grep -E "^ +$name +Total: " || echo "Total: 1, Errors: 1, Failed: 0, Skipped: 0")
  total=$(echo "$summary" | sed -E 's/.*Total: ([0-9]+).*/\1/')
  errors=$(echo "$summary" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
  fails=$(echo "$summary" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
  skipped=$(echo "$summary" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
  passed=$((passed + total - fails - skipped - errors))
  failed=$((failed + fails + errors))
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
