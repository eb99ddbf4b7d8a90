#!/usr/bin/env bash
# Brings up what the service's and the site's SQL calls need: PostgreSQL with the schema of
# service/schema.sql, and the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:14330 in front of it.
set -euo pipefail
cd "$(dirname "$0")/.."
# The service's tests and the site may bring it up at the same time: one at a time. What outlives
# this script (PostgreSQL, build servers, the stand-in) is started without the lock's descriptor.
exec 9>/tmp/valtalor-database.lock
flock 9
read -r version cluster _ < <(pg_lsclusters -h | head -n 1)
pg_ctlcluster "$version" "$cluster" status >/dev/null 2>&1 || pg_ctlcluster "$version" "$cluster" start 9>&-
su postgres -c "psql -q -v ON_ERROR_STOP=1" <<'SQL'
SELECT 'CREATE ROLE valtalor LOGIN PASSWORD ''valtalor''' WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'valtalor')\gexec
SELECT 'CREATE DATABASE valtalor OWNER valtalor' WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = 'valtalor')\gexec
SQL
PGPASSWORD=valtalor PGOPTIONS="-c client_min_messages=warning" psql -q -h 127.0.0.1 -U valtalor -v ON_ERROR_STOP=1 -f AlveLin/service/schema.sql valtalor
if ! (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null; then
    dotnet build -v q -nologo stubs/SqlServer >/dev/null 9>&-
    nohup mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 >/tmp/sqlserver-stand-in.log 2>&1 9>&- &
    for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
fi
