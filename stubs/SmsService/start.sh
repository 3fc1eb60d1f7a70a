#!/usr/bin/env bash
# Stand-in for the SMS panel: builds the local HTTP server if needed and starts it in the background with one
# account, unless something already listens on the port; then waits until it listens.
# Usage: SMS_API_KEY=key SMS_LINE=number SMS_CREDIT=units stubs/SmsService/start.sh   (port: SMS_PORT, default 5085)
# The program finds it through the appSettings key SmsPanelAddress (default http://127.0.0.1:5085/).
set -e
HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
OUT="$(cd "$HERE/../.." && pwd)/bin/SmsService"
PORT="${SMS_PORT:-5085}"
DLL="$OUT/SmsServiceStandIn.dll"
: "${SMS_API_KEY:?set SMS_API_KEY, SMS_LINE and SMS_CREDIT: the account the stand-in holds}" "${SMS_LINE:?set SMS_LINE}" "${SMS_CREDIT:?set SMS_CREDIT}"

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; }
if listening; then echo "SMS stand-in: port $PORT already listening"; exit 0; fi

if [ ! -f "$DLL" ] || [ -n "$(find "$HERE" -name '*.cs' -newer "$DLL" -o -name '*.csproj' -newer "$DLL" | head -1)" ]; then
  dotnet build "$HERE/SmsService.csproj" -nologo -clp:ErrorsOnly -v:q
fi
mkdir -p "$OUT"
setsid nohup dotnet "$DLL" --port "$PORT" --key "$SMS_API_KEY" --line "$SMS_LINE" --credit "$SMS_CREDIT" >"$OUT/service-$PORT.log" 2>&1 </dev/null &
PID=$!
echo "$PID" >"$OUT/service-$PORT.pid"
for _ in $(seq 1 100); do
  if grep -q "listening on 127.0.0.1:$PORT" "$OUT/service-$PORT.log"; then
    echo "SMS stand-in: pid $PID on 127.0.0.1:$PORT (messages logged in $OUT/service-$PORT.log)"; exit 0
  fi
  kill -0 "$PID" 2>/dev/null || { echo "SMS stand-in failed to start:" >&2; tail -20 "$OUT/service-$PORT.log" >&2; exit 1; }
  sleep 0.2
done
echo "SMS stand-in did not start listening on port $PORT; see $OUT/service-$PORT.log" >&2
exit 1
