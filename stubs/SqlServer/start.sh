#!/usr/bin/env bash
# Starts the SQL Server stand-in in the background unless something already listens on the
# port, and waits until it accepts connections. Usage: start.sh [port] [data folder]
# (defaults: 14330 and ./data). Its pid goes to <data folder>/SqlServer.pid, its output to
# <data folder>/SqlServer.log. Build first: dotnet build stubs/SqlServer -c Release.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
port="${1:-${SQLSERVER_PORT:-14330}}"
data="${2:-${SQLSERVER_DATA:-data}}"
mkdir -p "$data"
if (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then echo "SqlServer stand-in already on port $port"; exit 0; fi
nohup mono "$here/bin/Release/SqlServer.exe" --port "$port" --data "$data" >"$data/SqlServer.log" 2>&1 &
echo $! >"$data/SqlServer.pid"
for _ in $(seq 1 100); do
  if (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then echo "SqlServer stand-in on 127.0.0.1:$port (pid $(cat "$data/SqlServer.pid"), data $data)"; exit 0; fi
  sleep 0.1
done
echo "SqlServer stand-in did not start; see $data/SqlServer.log" >&2; exit 1
