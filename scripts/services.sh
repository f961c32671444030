#!/usr/bin/env bash
# Starts (start) or stops (stop) the local servers that the tests use, all on 127.0.0.1.
set -uo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
run="$here/.run"
mkdir -p "$run"
case "${1:-}" in
  start)
    # Azure blob and queue storage (azurite) and S3 (moto_server), for part 003
    /opt/workq/azurite/node_modules/.bin/azurite --blobHost 127.0.0.1 --queueHost 127.0.0.1 --tableHost 127.0.0.1 \
      --inMemoryPersistence --silent --disableTelemetry > "$run/azurite.log" 2>&1 &
    echo $! > "$run/azurite.pid"
    moto_server -H 127.0.0.1 -p 5000 > "$run/moto.log" 2>&1 &
    echo $! > "$run/moto.pid"
    # SQL Server: the TDS stand-in in front of PostgreSQL, loaded with the workQ database
    bash "$here/stubs/SqlServer/service.sh" start || exit 1
    # the workQ framework server stand-in (workQBase.svc, Workflow.svc; licence and semaphore on net.tcp 6091)
    mono "$here"/stubs/FrameworkServer/bin/*/net48/FrameworkServer.exe > "$run/framework.log" 2>&1 &
    echo $! > "$run/framework.pid"
    for port in 10000 10001 5000 ${WORKQ_FRAMEWORK_PORT:-8091} 6091; do
      for i in $(seq 100); do (echo > /dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 0.2; done
    done
    ;;
  stop)
    bash "$here/stubs/SqlServer/service.sh" stop
    for pidfile in "$run"/*.pid; do
      # azurite stops on SIGINT only
      [ -f "$pidfile" ] && kill -INT "$(cat "$pidfile")" 2>/dev/null && kill "$(cat "$pidfile")" 2>/dev/null; rm -f "$pidfile"
    done
    ;;
  *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
