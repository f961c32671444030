#!/usr/bin/env bash
# Builds workQ.sln and runs every test project in it, one after another, with the local servers the tests use.
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
# Points the licence and semaphore services at localhost, never at the production host (Constants).
export USERDOMAIN=${USERDOMAIN:-ENGINEROOM}
dotnet build workQ.sln -nologo -v q || exit 1
bash scripts/services.sh start || { bash scripts/services.sh stop; exit 1; }
passed=0; failed=0; status=0
for proj in $(dotnet sln workQ.sln list | grep -E '^tests/.*\.(vb|cs)proj$'); do
  for try in 1 2; do
    dotnet test "$proj" --no-build -nologo > .run/test.log 2>&1
    rc=$?
    cat .run/test.log
    # Mono 6.8 now and then dies in native code (SIGSEGV) under load: such a run is repeated once.
    if [ $try -eq 1 ] && grep -q "Test host process crashed" .run/test.log; then
      echo "== the test host crashed; running $proj once more"; continue
    fi
    break
  done
  [ $rc -eq 0 ] || status=1
  passed=$((passed + $(grep -oE 'Passed: +[0-9]+' .run/test.log | awk '{s+=$2} END {print s+0}')))
  failed=$((failed + $(grep -oE 'Failed: +[0-9]+' .run/test.log | awk '{s+=$2} END {print s+0}')))
done
bash scripts/services.sh stop
echo "$passed passed, $failed failed"
[ $status -eq 0 ] && [ $failed -eq 0 ] && [ $passed -gt 0 ]
