#!/bin/bash
# Stops what scripts/start.sh started: nginx, the FastCGI server, and the database cluster if it started it.
cd "$(dirname "$0")/.."
RUN=$PWD/build/run
[ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2>/dev/null
[ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null
rm -f "$RUN/nginx.pid" "$RUN/fastcgi.pid"
if [ -f "$RUN/pg.started" ]; then
    pg_ctlcluster 15 main stop
    rm -f "$RUN/pg.started"
fi
