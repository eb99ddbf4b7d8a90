#!/usr/bin/env bash
# Starts the service ValtaLorServices07 with mono-service from the settings in service/, after
# the database and the SQL Server stand-in. It writes service/Log.txt; stop it with
#   kill $(cat /tmp/ValtaLorServices07.lock)
set -euo pipefail
cd "$(dirname "$0")"
bash database.sh
dotnet build -v q -nologo src >/dev/null
export MONO_IOMAP=all
mono-service -d:"$PWD/service" -l:/tmp/ValtaLorServices07.lock "$PWD/src/bin/Debug/net48/AlveLin.exe"
