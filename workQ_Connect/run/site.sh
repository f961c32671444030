#!/bin/sh
# Builds the workQ Connect portal (part 009) and serves it on 127.0.0.1 with nginx in front of
# fastcgi-mono-server4 (Debian packages nginx, mono-fastcgi-server4), with what it needs from stubs/:
# the SQL Server stand-in with the workQ database and the workQ framework stand-in (licence service
# on net.tcp://localhost:6091), each started only when its port does not answer yet.
#   run/site.sh start   build, then start the servers (http://127.0.0.1:$WORKQ_CONNECT_PORT/)
#   run/site.sh stop    stop the servers it started
# WORKQ_CONNECT_PORT (8009) and WORKQ_CONNECT_FCGI_PORT (9009) choose the ports; the run folder
# (pids, logs) is $WORKQ_CONNECT_RUN (/tmp/workQConnect-run).
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
SITE=$(cd "$HERE/../src" && pwd)
STUBS=$(cd "$HERE/../../stubs" && pwd)
PORT=${WORKQ_CONNECT_PORT:-8009}
FCGI_PORT=${WORKQ_CONNECT_FCGI_PORT:-9009}
RUN=${WORKQ_CONNECT_RUN:-/tmp/workQConnect-run}
# Outside ENGINEROOM the licence and semaphore URLs point at the production host.
export USERDOMAIN=${USERDOMAIN:-ENGINEROOM}

answers() {
    bash -c "echo > /dev/tcp/127.0.0.1/$1" 2>/dev/null
}

stop() {
    if [ -f "$RUN/nginx.pid" ]; then
        kill "$(cat "$RUN/nginx.pid")" 2>/dev/null || true
        rm -f "$RUN/nginx.pid"
    fi
    if [ -f "$RUN/fastcgi.pid" ]; then
        kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
        rm -f "$RUN/fastcgi.pid"
    fi
    if [ -f "$RUN/framework.pid" ]; then
        kill "$(cat "$RUN/framework.pid")" 2>/dev/null || true
        rm -f "$RUN/framework.pid"
    fi
    if [ -f "$RUN/sqlserver.started" ]; then
        bash "$STUBS/SqlServer/service.sh" stop
        rm -f "$RUN/sqlserver.started"
    fi
}

wait_port() {
    i=0
    until curl -sf -o /dev/null "http://127.0.0.1:$PORT/DataService.asmx"; do
        i=$((i + 1))
        if [ $i -gt 120 ]; then echo "site did not come up; see $RUN" >&2; exit 1; fi
        sleep 1
    done
}

case "$1" in
start)
    stop
    if [ "$2" != "--no-build" ]; then
        dotnet build "$SITE/workQConnect.vbproj" -nologo -v q
        dotnet build "$STUBS/FrameworkServer/FrameworkServer.vbproj" -nologo -v q
    fi
    mkdir -p "$RUN/tmp"
    if ! answers "${WORKQ_SQL_PORT:-14330}"; then
        bash "$STUBS/SqlServer/service.sh" start
        touch "$RUN/sqlserver.started"
    fi
    if ! answers "${WORKQ_FRAMEWORK_PORT:-8091}" && ! answers 6091; then
        MONO_IOMAP=${MONO_IOMAP:-all} nohup mono "$(ls -t "$STUBS"/FrameworkServer/bin/*/net48/FrameworkServer.exe | head -1)" \
            > "$RUN/framework.log" 2>&1 &
        echo $! > "$RUN/framework.pid"
    fi
    sed -e "s|@RUN@|$RUN|g" -e "s|@SITE@|$SITE|g" -e "s|@PORT@|$PORT|g" -e "s|@FCGI_PORT@|$FCGI_PORT|g" \
        "$HERE/nginx.conf.template" > "$RUN/nginx.conf"
    nohup fastcgi-mono-server4 \
        /applications=/:"$SITE" /socket=tcp:127.0.0.1:"$FCGI_PORT" \
        /logfile="$RUN/fastcgi.log" /loglevels=Standard > "$RUN/fastcgi.out" 2>&1 &
    echo $! > "$RUN/fastcgi.pid"
    nginx -c "$RUN/nginx.conf" -g "daemon on;"
    wait_port
    for port in "${WORKQ_FRAMEWORK_PORT:-8091}" 6091; do
        i=0
        until answers $port; do
            i=$((i + 1))
            if [ $i -gt 100 ]; then echo "framework stand-in did not come up; see $RUN/framework.log" >&2; exit 1; fi
            sleep 0.2
        done
    done
    echo "workQ Connect on http://127.0.0.1:$PORT/"
    ;;
stop)
    stop
    ;;
*)
    echo "usage: $0 start [--no-build] | stop" >&2
    exit 2
    ;;
esac
