#!/bin/bash
# Stand-in for Microsoft SQL Server: starts/stops PostgreSQL (cluster 15/main) and the TDS stand-in
# that hands statements on to it, on 127.0.0.1:1433.
#   start.sh start   start PostgreSQL, set the postgres password to postgres, create database ixvavia
#                    if missing, build the stand-in and run it in the background; waits for the port.
#   start.sh stop    stop both.
# Log: ${IXVA_SQLSERVER_LOG:-/tmp/ixva-sqlserver.log}; pid file /tmp/ixva-sqlserver.pid.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
log="${IXVA_SQLSERVER_LOG:-/tmp/ixva-sqlserver.log}"
pidfile=/tmp/ixva-sqlserver.pid
psql_pg() { (cd /tmp && su postgres -c "psql -X -q -tA -c \"$1\""); }

case "$1" in
start)
    if [ -f "$pidfile" ] && kill -0 "$(cat "$pidfile")" 2>/dev/null; then echo "SQL Server stand-in already running"; exit 0; fi
    pg_ctlcluster 15 main start >/dev/null 2>&1 || pg_ctlcluster 15 main status >/dev/null
    psql_pg "ALTER USER postgres PASSWORD 'postgres'"
    [ "$(psql_pg "SELECT 1 FROM pg_database WHERE datname = 'ixvavia'")" = 1 ] || psql_pg "CREATE DATABASE ixvavia"
    dotnet build "$here/SqlServer.vbproj" -c Release -nologo -v q
    nohup dotnet "$here/bin/Release/net10.0/SqlServer.dll" 1433 >"$log" 2>&1 &
    echo $! >"$pidfile"
    for i in $(seq 60); do
        if (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then echo "SQL Server stand-in on 127.0.0.1:1433"; exit 0; fi
        kill -0 "$(cat "$pidfile")" 2>/dev/null || break
        sleep 1
    done
    echo "SQL Server stand-in did not start; its log ($log):" >&2; cat "$log" >&2; exit 1;;
stop)
    if [ -f "$pidfile" ]; then kill "$(cat "$pidfile")" 2>/dev/null || true; rm -f "$pidfile"; fi
    pg_ctlcluster 15 main stop 2>/dev/null || true;;
*)
    echo "usage: $0 start|stop" >&2; exit 2;;
esac
