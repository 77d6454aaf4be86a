#!/usr/bin/env bash
# Starts the database stand-in, then the program under Mono (inside Xvfb where there is no
# display). Builds first if the program is not built yet.
set -euo pipefail
cd "$(dirname "$0")"
exe=010_BELMEVEL/src/bin/Release/BELMEVEL.exe
[ -f "$exe" ] || dotnet build Enterprise.sln -c Release -nologo -v q -clp:ErrorsOnly
port="${SQLSERVER_PORT:-14330}"
bash stubs/SqlServer/start.sh "$port" "${SQLSERVER_DATA:-data}"
export TPP_SQL_SERVER="127.0.0.1,$port" MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" mono "$exe"; fi
exec mono "$exe"
