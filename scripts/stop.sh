#!/bin/bash
# Stops what scripts/start.sh started (the database cluster stays up).
cd "$(dirname "$0")/.."
RUN=$PWD/build/run
[ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2>/dev/null
[ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null
rm -f "$RUN/nginx.pid" "$RUN/fastcgi.pid"
