#!/usr/bin/env bash
# Builds both parts and runs all their tests (xunit under Mono and Xvfb, MariaDB and the CUPS
# printer started first); prints "N passed, N failed" and fails when a build or a test fails.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
bash db/mariadb.sh || exit 1
bash db/cups.sh || exit 1
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
status=0 passed=0 failed=0
for proj in 001_FenneRel/FenneRel.Tests/FenneRel.Tests.vbproj 002_ListadosFenneRel/ListadosFenneRel.Tests/ListadosFenneRel.Tests.vbproj; do
  [ -f "$proj" ] || continue
  dotnet build "$proj" -nologo -v q -clp:ErrorsOnly || { echo "build failed: $proj"; exit 1; }
  # One runner process per test class: the program's background workers and WinForms state
  # stay within the class that started them.
  for cls in $(grep -l '<Fact' "$(dirname "$proj")"/*.vb | xargs grep -ho '^Public Class [A-Za-z0-9_]*' | awk '{print $3}'); do
    out=$(mktemp)
    xvfb-run -a timeout 600 mono "$runner" "$(dirname "$proj")/bin/Debug/net48/$(basename "$proj" .vbproj).dll" -noshadow -parallel none -maxthreads 1 -class "$(basename "$proj" .vbproj).$cls" 2>&1 | tee "$out"
    [ "${PIPESTATUS[0]}" -eq 0 ] || status=1
    line=$(grep -E 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' "$out" | tail -1)
    [ -n "$line" ] || { status=1; continue; }
    total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
    fail=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line"); skip=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
    passed=$((passed + total - fail - skip)); failed=$((failed + fail + errors))
  done
done
echo "$passed passed, $failed failed"
exit $status
