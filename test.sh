#!/usr/bin/env bash
# Builds, starts the site on a fresh database (FRESH_DB=1: the data of an earlier start is dropped),
# adds tests/data.sql, runs the tests and stops what it started.
cd "$(dirname "$0")"
pg_ctlcluster 15 main status >/dev/null 2>&1 && pg_was_running=1
stop() {
    kill "$(cat .run/fastcgi.pid)" "$(cat .run/nginx.pid)" 2>/dev/null
    rm -f .run/fastcgi.pid .run/nginx.pid
    [ -n "$pg_was_running" ] || pg_ctlcluster 15 main stop 2>/dev/null
}
trap stop EXIT
FRESH_DB=1 ./start.sh || exit 1
PGPASSWORD=housekeeping psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U housekeeping -d housekeeping -f tests/data.sql || exit 1
dotnet test tests/Tests.vbproj
