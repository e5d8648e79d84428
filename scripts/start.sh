#!/bin/bash
# Starts the cash collection site: PostgreSQL with a fresh database from db/, the build of src/,
# the site laid out in build/site, fastcgi-mono-server4 behind nginx on 127.0.0.1:$PORT (default 8080).
set -euo pipefail
cd "$(dirname "$0")/.."
ROOT=$PWD
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
SITE=$ROOT/build/site
RUN=$ROOT/build/run
export MONO_IOMAP=all

need=()
command -v fastcgi-mono-server4 >/dev/null || need+=(mono-fastcgi-server4)
command -v nginx >/dev/null || [ -x /usr/sbin/nginx ] || need+=(nginx-light)
command -v pg_ctlcluster >/dev/null || need+=(postgresql)
if [ ${#need[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

"$ROOT/scripts/stop.sh" >/dev/null 2>&1 || true

# Database: cluster 15 main, role and database "cas"/"cashcollection" made afresh.
mkdir -p "$RUN"
if ! pg_isready -q -h 127.0.0.1 -p 5432; then
    pg_ctlcluster 15 main start
    touch "$RUN/pg.started"
fi
until pg_isready -q -h 127.0.0.1 -p 5432; do sleep 1; done
psql_admin() { su postgres -c "psql -q -v ON_ERROR_STOP=1 $*"; }
psql_admin "-c \"DROP DATABASE IF EXISTS cashcollection WITH (FORCE)\""
psql_admin "-c \"DROP ROLE IF EXISTS cas\""
psql_admin "-c \"CREATE ROLE cas LOGIN PASSWORD 'cas'\""
psql_admin "-c \"CREATE DATABASE cashcollection OWNER cas\""
PGPASSWORD=cas psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U cas -d cashcollection -f db/schema.sql -f db/masterdata.sql

# Build and lay out the site.
dotnet build src/App.vbproj -c Release -nologo -v q
rm -rf "$SITE" && mkdir -p "$SITE/bin" "$SITE/Scripts" "$SITE/App_Data"
cp src/bin/Release/*.dll "$SITE/bin/"
cp -r site/web.config site/img "$SITE/"
(cd site && npm install --no-audit --no-fund --silent)
cp site/node_modules/jquery/dist/jquery.min.js site/node_modules/jquery-ui/dist/jquery-ui.min.js \
   site/node_modules/jquery.maskedinput/src/jquery.maskedinput.js "$SITE/Scripts/"
cp -r site/node_modules/jquery-ui/dist/themes/base/jquery-ui.min.css site/node_modules/jquery-ui/dist/themes/base/images "$SITE/Scripts/"

# Host: fastcgi-mono-server4 behind nginx.
cat > "$RUN/nginx.conf" <<CONF
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
daemon on;
events {}
http {
    include /etc/nginx/mime.types;
    access_log off;
    client_body_temp_path $RUN/body;
    fastcgi_temp_path $RUN/fastcgi;
    proxy_temp_path $RUN/proxy;
    uwsgi_temp_path $RUN/uwsgi;
    scgi_temp_path $RUN/scgi;
    server {
        listen 127.0.0.1:$PORT;
        root $SITE;
        location /Scripts/ { }
        location ~* ^/img/(.+)\$ { alias $SITE/img/\$1; }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
        }
    }
}
CONF
nohup fastcgi-mono-server4 /applications=/:"$SITE"/ /socket=tcp:127.0.0.1:$FASTCGI_PORT > "$RUN/fastcgi.log" 2>&1 &
echo $! > "$RUN/fastcgi.pid"
/usr/sbin/nginx -c "$RUN/nginx.conf"
for _ in $(seq 60); do
    if curl -sf -o /dev/null "http://127.0.0.1:$PORT/Login.aspx"; then
        echo "Cash collection: http://127.0.0.1:$PORT/Insurance/CashCollection.aspx"
        exit 0
    fi
    sleep 1
done
echo "site did not start; see $RUN" >&2
exit 1
