#!/usr/bin/env bash
# Starts the site: fastcgi-mono-server4 serving src/ with the built assemblies in src/bin, behind
# nginx on 127.0.0.1:${SITE_PORT:-8080}
# (fastcgi on that port + 1000). Stop it with: bash ValtaLorUI/start.sh stop
set -euo pipefail
cd "$(dirname "$0")"
port=${SITE_PORT:-8080}
fastcgi=$((port + 1000))
run=/tmp/valtalor-site-$port
# A site already on this port stops first: nginx and fastcgi-mono-server4 by the ids kept in $run.
for server in nginx fastcgi; do
    if [ -f $run/$server.pid ]; then
        pid=$(cat $run/$server.pid)
        kill "$pid" 2>/dev/null || true
        while kill -0 "$pid" 2>/dev/null; do sleep 0.1; done
        rm -f $run/$server.pid
    fi
done
[ "${1:-}" = stop ] && exit 0
# The site reads its data through the SQL Server stand-in on 127.0.0.1:14330.
bash ../AlveLin/database.sh
dotnet build -v q -nologo src >/dev/null
mkdir -p $run
sed -e "s#@PORT@#$port#" -e "s#@FASTCGI@#$fastcgi#" -e "s#@RUN@#$run#" -e "s#@ROOT@#$PWD/src#" nginx.conf > $run/nginx.conf
MONO_IOMAP=all nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:$fastcgi \
    >$run/fastcgi.log 2>&1 &
echo $! > $run/fastcgi.pid
for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$fastcgi) 2>/dev/null && break; sleep 0.2; done
nginx -c $run/nginx.conf
echo "site on http://127.0.0.1:$port/"
