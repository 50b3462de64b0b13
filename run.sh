#!/usr/bin/env bash
# Builds the page and serves it: FTP server for the drawings, fastcgi-mono-server4 and nginx
# on 127.0.0.1. Stops what it started when it ends (Ctrl+C).
# Settings (environment): HTTP_PORT (8080), FCGI_PORT (9000), FTP_PORT (2121), RUN_DIR (./run).
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
HTTP_PORT=${HTTP_PORT:-8080}; FCGI_PORT=${FCGI_PORT:-9000}; FTP_PORT=${FTP_PORT:-2121}
RUN_DIR=$(mkdir -p "${RUN_DIR:-$here/run}" && cd "${RUN_DIR:-$here/run}" && pwd)
www=$RUN_DIR/www; ftp=$RUN_DIR/ftp
export MONO_IOMAP=all

dotnet build "$here/src/App.vbproj" -c Release -o "$RUN_DIR/build" -v q -nologo
mkdir -p "$www/bin" "$www/App_Data" "$www/Documents/Temp" "$ftp/PatientDocs" "$RUN_DIR/nginx-tmp"
cp "$RUN_DIR/build/App.dll" "$www/bin/"
cp "$here/web/web.config" "$www/"
if [ ! -f "$www/App_Data/dental.db" ]; then
    sqlite3 "$www/App_Data/dental.db" < "$here/db/schema.sql"
    sed -e "s/@FTP_PORT@/$FTP_PORT/g" -e "s/@HTTP_PORT@/$HTTP_PORT/g" "$here/db/seed.sql" | sqlite3 "$www/App_Data/dental.db"
fi
sed -e "s#@RUN_DIR@#$RUN_DIR#g" -e "s#@WWW@#$www#g" -e "s#@FTP_ROOT@#$ftp#g" -e "s/@USER@/$(id -un)/g" \
    -e "s/@HTTP_PORT@/$HTTP_PORT/g" -e "s/@FCGI_PORT@/$FCGI_PORT/g" "$here/conf/nginx.conf" > "$RUN_DIR/nginx.conf"

pids=()
trap 'kill "${pids[@]}" 2>/dev/null; wait 2>/dev/null' EXIT
trap 'exit 0' INT TERM
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p "$FTP_PORT" -d "$ftp" -u dental -P dental -w > "$RUN_DIR/ftp.log" 2>&1 & pids+=($!)
fastcgi-mono-server4 /applications=/:"$www" /socket=tcp:127.0.0.1:"$FCGI_PORT" > "$RUN_DIR/mono.log" 2>&1 & pids+=($!)
nginx -p "$RUN_DIR" -c "$RUN_DIR/nginx.conf" & pids+=($!)
echo "Serving: http://127.0.0.1:$HTTP_PORT/EMR/DentalOrdering.aspx?pt_no=P0001&VisitNo=V0002&DoCode=D01&VisitDate=03/02/2025"
wait -n
