#!/usr/bin/env bash
# Stand-in for SQL Server: stops the server that start.sh started (by the pid it wrote).
HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
PIDFILE="$HERE/../../bin/SqlServer/server.pid"
[ -f "$PIDFILE" ] || { echo "SQL Server stand-in: no pid file"; exit 0; }
PID="$(cat "$PIDFILE")"
if ps -p "$PID" -o args= 2>/dev/null | grep -q SqlServerStandIn; then
  kill "$PID" && echo "SQL Server stand-in: stopped pid $PID"
fi
rm -f "$PIDFILE"
