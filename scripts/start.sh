#!/bin/bash
# Builds the site and serves it on 127.0.0.1 (nginx in front of fastcgi-mono-server4) until stopped.
# Usage: scripts/start.sh [HTTP_PORT] [FASTCGI_PORT] [SITE_DIR]   (defaults: 8080 9000 ./site)
set -e
cd "$(dirname "$0")/.."
HTTP_PORT=${1:-8080}
FASTCGI_PORT=${2:-9000}
SITE_DIR=$(realpath -m "${3:-site}")
RUN_DIR=$SITE_DIR/App_Data/run

dotnet build src/App.vbproj -nologo -v:q -p:SiteDir="$SITE_DIR/"
mkdir -p "$SITE_DIR/App_Data/Mail" "$RUN_DIR"
if [ ! -f "$SITE_DIR/App_Data/database.db" ]; then
    cat "$SITE_DIR/App_Data/schema.sql" "$SITE_DIR/App_Data/seed.sql" | sqlite3 "$SITE_DIR/App_Data/database.db"
fi
sed "s#SITE_DIR#$SITE_DIR#g; s#RUN_DIR#$RUN_DIR#g; s#HTTP_PORT#$HTTP_PORT#g; s#FASTCGI_PORT#$FASTCGI_PORT#g" conf/nginx.conf > "$RUN_DIR/nginx.conf"

trap 'kill $(jobs -p) 2>/dev/null' EXIT
trap 'exit 0' TERM INT
fastcgi-mono-server4 /applications=/:"$SITE_DIR/" /socket=tcp:127.0.0.1:$FASTCGI_PORT > "$RUN_DIR/fastcgi.log" 2>&1 &
nginx -c "$RUN_DIR/nginx.conf" &
echo "Open http://127.0.0.1:$HTTP_PORT/admin/passwords/bulkpermissionspasswords.aspx?PasswordListID=1"
wait
