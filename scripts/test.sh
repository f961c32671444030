#!/usr/bin/env bash
# Builds workQ.sln and runs every test project in it, with the local servers the tests use.
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
dotnet build workQ.sln -nologo -v q || exit 1
bash scripts/services.sh start || { bash scripts/services.sh stop; exit 1; }
dotnet test workQ.sln --no-build -nologo 2>&1 | tee .run/test.log
status=${PIPESTATUS[0]}
bash scripts/services.sh stop
passed=$(grep -oE 'Passed: +[0-9]+' .run/test.log | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE 'Failed: +[0-9]+' .run/test.log | awk '{s+=$2} END {print s+0}')
echo "$passed passed, $failed failed"
[ "$status" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
