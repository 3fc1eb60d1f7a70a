#!/usr/bin/env bash
# Stand-in for SQL Server: builds the TDS-to-SQLite server if needed and starts it in the background,
# unless something already listens on the port; then waits until it listens.
# Usage: stubs/SqlServer/start.sh [DATA_DIR]   (port: SQLSERVER_PORT, default 1433;
#        login: SQLSERVER_USER (default sa), SQLSERVER_PASSWORD (unset: any password for that user))
set -e
HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
ROOT="$(cd "$HERE/../.." && pwd)"
PORT="${SQLSERVER_PORT:-1433}"
DATA="${1:-${SQLSERVER_DATA:-$ROOT/bin/SqlServer/data}}"
OUT="$ROOT/bin/SqlServer"
DLL="$OUT/SqlServerStandIn.dll"

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; }

if listening; then
  echo "SQL Server stand-in: port $PORT already listening"
  exit 0
fi

if [ ! -f "$DLL" ] || [ -n "$(find "$HERE" -name '*.cs' -newer "$DLL" -o -name '*.csproj' -newer "$DLL" | head -1)" ]; then
  dotnet build "$HERE/SqlServer.csproj" -nologo -clp:ErrorsOnly -v:q
fi

mkdir -p "$DATA"
SKIP=$(( $(cat "$OUT/server.log" 2>/dev/null | wc -c) + 1 ))   # only this start's own log lines count below
setsid nohup dotnet "$DLL" --port "$PORT" --data "$DATA" >>"$OUT/server.log" 2>&1 </dev/null &
PID=$!
echo "$PID" >"$OUT/server.pid"
for _ in $(seq 1 100); do
  if tail -c +"$SKIP" "$OUT/server.log" | grep -q "listening on 127.0.0.1:$PORT"; then
    echo "SQL Server stand-in: pid $PID on 127.0.0.1:$PORT, data in $DATA (log: $OUT/server.log)"
    exit 0
  fi
  if ! kill -0 "$PID" 2>/dev/null; then
    echo "SQL Server stand-in failed to start; see $OUT/server.log" >&2
    tail -20 "$OUT/server.log" >&2
    exit 1
  fi
  sleep 0.2
done
echo "SQL Server stand-in did not start listening on port $PORT; see $OUT/server.log" >&2
exit 1
