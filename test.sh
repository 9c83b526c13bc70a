#!/usr/bin/env bash
# Builds every part and runs every test (under Mono; MariaDB on 127.0.0.1, see db.sh).
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
log=$(mktemp)
fail=0
for t in 003_Raltavik/tests 001_update/tests 002_MELVITRO/tests; do
  dotnet test "$t" -nologo 2>&1 | tee -a "$log" || fail=1
done
p=$(grep -oE 'Passed: +[0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
f=$(grep -oE 'Failed: +[0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
echo "$p passed, $f failed"
[ "$fail" = 0 ] && [ "$f" = 0 ] && [ "$p" -gt 0 ]
