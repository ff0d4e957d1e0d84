#!/usr/bin/env bash
# Installs what is missing, builds, prepares the database and serves the site through nginx and
# Mono's FastCGI server. PORT (8080) and FASTCGI_PORT (9000) choose the ports; FRESH_DB=1 drops
# the database and loads it again. Run again to restart.
set -e
cd "$(dirname "$0")"
ROOT=$PWD RUN=$PWD/.run PORT=${PORT:-8080} FASTCGI_PORT=${FASTCGI_PORT:-9000}
mkdir -p "$RUN"

missing=()
for p in mono-devel mono-fastcgi-server4 nginx-light postgresql binutils-mingw-w64-x86-64; do
    dpkg -s "$p" >/dev/null 2>&1 || missing+=("$p")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y "${missing[@]}"
fi

dotnet build src/App.vbproj
(cd src && npm ci --no-audit --no-fund)

pg_ctlcluster 15 main status >/dev/null 2>&1 || pg_ctlcluster 15 main start
as_postgres() { runuser -u postgres -- psql -qtA "$@"; }
[ "$(as_postgres -c "SELECT 1 FROM pg_roles WHERE rolname = 'housekeeping'")" = 1 ] ||
    as_postgres -c "CREATE ROLE housekeeping LOGIN PASSWORD 'housekeeping'"
[ "$FRESH_DB" = 1 ] && as_postgres -c "DROP DATABASE IF EXISTS housekeeping WITH (FORCE)"
if [ "$(as_postgres -c "SELECT 1 FROM pg_database WHERE datname = 'housekeeping'")" != 1 ]; then
    as_postgres -c "CREATE DATABASE housekeeping OWNER housekeeping"
    PGPASSWORD=housekeeping psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U housekeeping -d housekeeping \
        -f stubs/oracle.sql -f src/App_Data/schema.sql
fi

for pid in "$RUN"/fastcgi.pid "$RUN"/nginx.pid; do
    [ -f "$pid" ] && kill "$(cat "$pid")" 2>/dev/null && sleep 1
    rm -f "$pid"
done
nohup fastcgi-mono-server4 /applications=/:"$ROOT"/src/ /socket=tcp:127.0.0.1:"$FASTCGI_PORT" \
    >"$RUN"/fastcgi.log 2>&1 &
echo $! >"$RUN"/fastcgi.pid
sed -e "s|@RUN@|$RUN|g" -e "s|@ROOT@|$ROOT|g" -e "s|@PORT@|$PORT|g" -e "s|@FASTCGI_PORT@|$FASTCGI_PORT|g" \
    nginx.conf >"$RUN"/nginx.conf
nginx -c "$RUN"/nginx.conf

URL=http://127.0.0.1:$PORT/HK/DepartmentCleaningRequest.aspx
for i in $(seq 60); do
    curl -sf -o /dev/null "http://127.0.0.1:$PORT/SignIn.aspx" && break
    sleep 1
done
echo "The page: $URL"
