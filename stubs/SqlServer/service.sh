#!/usr/bin/env bash
# Starts and stops what stands in for SQL Server: a PostgreSQL cluster of its own (Debian's
# postgresql, run as user postgres on 127.0.0.1), loaded with the workQ database
# (callatro.workQ/db), and the TDS stand-in (SqlServer.exe under mono) in front of it.
#   bash service.sh start | stop
# Ports: PostgreSQL $WORKQ_PG_PORT (55433), stand-in $WORKQ_SQL_PORT (14330). Tests connect with
#   Data Source=127.0.0.1,14330;Initial Catalog=workQ;User ID=workq;Password=workq
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
root="$(cd "$here/../.." && pwd)"
pgport="${WORKQ_PG_PORT:-55433}"
sqlport="${WORKQ_SQL_PORT:-14330}"
state="${WORKQ_SQL_STATE:-/tmp/workq-sqlserver}"
pgbin="$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)"

stop_standin() {
    if [ -f "$state/sqlserver.pid" ]; then
        pid="$(cat "$state/sqlserver.pid")"
        kill "$pid" 2>/dev/null || true
        for _ in $(seq 1 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.1; done
        rm -f "$state/sqlserver.pid"
    fi
}

case "${1:-}" in
start)
    mkdir -p "$state"
    if [ ! -f "$state/pgdata/PG_VERSION" ]; then
        mkdir -p "$state/pgdata"
        chown postgres "$state/pgdata"
        runuser -u postgres -- "$pgbin/initdb" -D "$state/pgdata" -A trust -U postgres -E UTF8 >/dev/null
    fi
    if ! runuser -u postgres -- "$pgbin/pg_ctl" -D "$state/pgdata" status >/dev/null 2>&1; then
        runuser -u postgres -- "$pgbin/pg_ctl" -D "$state/pgdata" -l "$state/pgdata/postgres.log" \
            -o "-p $pgport -h 127.0.0.1 -k /tmp" -w start >/dev/null
    fi
    # A stand-in already running keeps what it read of the database it had: start a new one.
    stop_standin
    bash "$root/callatro.workQ/db/load.sh" -h 127.0.0.1 -p "$pgport" -U postgres
    exe="$(ls -t "$here"/bin/*/net48/SqlServer.exe 2>/dev/null | head -1 || true)"
    if [ -z "$exe" ]; then
        dotnet build "$here/SqlServer.vbproj" -nologo -v q >/dev/null
        exe="$(ls -t "$here"/bin/*/net48/SqlServer.exe | head -1)"
    fi
    mono "$exe" --port "$sqlport" --postgres "Host=127.0.0.1;Port=$pgport;Username=postgres" >"$state/sqlserver.log" 2>&1 &
    echo $! >"$state/sqlserver.pid"
    for _ in $(seq 1 50); do
        if (exec 3<>"/dev/tcp/127.0.0.1/$sqlport") 2>/dev/null; then exit 0; fi
        sleep 0.2
    done
    echo "SQL Server stand-in did not start; see $state/sqlserver.log" >&2
    exit 1
    ;;
stop)
    stop_standin
    if [ -f "$state/pgdata/PG_VERSION" ]; then
        runuser -u postgres -- "$pgbin/pg_ctl" -D "$state/pgdata" -m fast -w stop >/dev/null 2>&1 || true
    fi
    ;;
*)
    echo "usage: $0 start|stop" >&2
    exit 2
    ;;
esac
