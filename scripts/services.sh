#!/usr/bin/env bash
# Starts (start) or stops (stop) the local servers that the tests use, all on 127.0.0.1.
set -uo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
run="$here/.run"
mkdir -p "$run"
case "${1:-}" in
  start)
    ;;
  stop)
    for pidfile in "$run"/*.pid; do
      [ -f "$pidfile" ] && kill "$(cat "$pidfile")" 2>/dev/null; rm -f "$pidfile"
    done
    ;;
  *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
