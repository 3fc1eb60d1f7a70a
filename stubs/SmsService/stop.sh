#!/usr/bin/env bash
# Stand-in for the SMS panel: stops the server that start.sh started on SMS_PORT (default 5085), by the pid it wrote.
PIDFILE="$(dirname "${BASH_SOURCE[0]}")/../../bin/SmsService/service-${SMS_PORT:-5085}.pid"
[ -f "$PIDFILE" ] || { echo "SMS stand-in: no pid file"; exit 0; }
PID="$(cat "$PIDFILE")"
if ps -p "$PID" -o args= 2>/dev/null | grep -q SmsServiceStandIn; then
  kill "$PID" && echo "SMS stand-in: stopped pid $PID"
fi
rm -f "$PIDFILE"
