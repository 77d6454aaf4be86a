#!/usr/bin/env bash
# Starts the database stand-in, the data-sync and licence-server stand-ins (their ports from their
# App.config), then the program under Mono (inside Xvfb where there is no display); the data-sync and
# licence-server stand-ins it started are stopped when the program ends. Builds first if the program
# is not built yet.
set -euo pipefail
cd "$(dirname "$0")"
exe=010_BELMEVEL/src/bin/Release/BELMEVEL.exe
[ -f "$exe" ] || dotnet build Enterprise.sln -c Release -nologo -v q -clp:ErrorsOnly
port="${SQLSERVER_PORT:-14330}"
bash stubs/SqlServer/start.sh "$port" "${SQLSERVER_DATA:-data}"
pids=()
for s in DataSyncService LicenseServer; do
  p=$(sed -n 's/.*key="Port" value="\([0-9]*\)".*/\1/p' stubs/$s/App.config)
  if (exec 3<>"/dev/tcp/127.0.0.1/$p") 2>/dev/null; then echo "$s already on port $p"; continue; fi
  mono stubs/$s/bin/Release/$s.exe "$p" >"${SQLSERVER_DATA:-data}/$s.log" 2>&1 & pids+=($!)
  echo "$s on 127.0.0.1:$p (pid $!)"
done
trap 'kill ${pids[@]+"${pids[@]}"} 2>/dev/null || true' EXIT
export TPP_SQL_SERVER="127.0.0.1,$port" MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" mono "$exe"; else mono "$exe"; fi
