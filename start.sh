#!/usr/bin/env bash
# Starts the In-Patient Search site and prints its URL: PostgreSQL up, the role and database made,
# db/schema.sql and db/sample.sql loaded (afresh each time), the site built, fastcgi-mono-server4
# behind nginx on 127.0.0.1.
#   ./start.sh [PORT]        start on PORT (8080 by default); FastCGI listens on PORT+1
#   ./start.sh PORT stop     stop the site started on PORT
set -euo pipefail
port=${1:-8080}
fcgi_port=$((port + 1))
root=$(cd "$(dirname "$0")" && pwd)
run=/tmp/ipsearch-$port

stop() {
    [ -f "$run/nginx.pid" ] && kill "$(cat "$run/nginx.pid")" 2>/dev/null || true
    [ -f "$run/fastcgi.pid" ] && kill "$(cat "$run/fastcgi.pid")" 2>/dev/null || true
    rm -f "$run/nginx.pid" "$run/fastcgi.pid"
}
if [ "${2:-}" = stop ]; then stop; exit 0; fi

service postgresql start >/dev/null
as_postgres() { runuser -u postgres -- psql -qtA "$@"; }
[ "$(as_postgres -c "SELECT 1 FROM pg_roles WHERE rolname = 'cas'")" = 1 ] ||
    as_postgres -c "CREATE ROLE cas LOGIN PASSWORD 'cas'"
[ "$(as_postgres -c "SELECT 1 FROM pg_database WHERE datname = 'cas'")" = 1 ] ||
    as_postgres -c "CREATE DATABASE cas OWNER cas"
PGPASSWORD=cas PGOPTIONS='--client-min-messages=warning' psql -h 127.0.0.1 -U cas -d cas -q \
    -v ON_ERROR_STOP=1 -f "$root/db/schema.sql" -f "$root/db/sample.sql"

dotnet build "$root/src/App.vbproj" -nologo -v quiet

stop
mkdir -p "$run"
cat > "$run/nginx.conf" <<CONF
user root;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    include /etc/nginx/mime.types;
    access_log off;
    client_body_temp_path $run/body;
    fastcgi_temp_path $run/fastcgi;
    proxy_temp_path $run/proxy;
    uwsgi_temp_path $run/uwsgi;
    scgi_temp_path $run/scgi;
    server {
        listen 127.0.0.1:$port;
        root $root/src;
        location /Img/ {}
        location /node_modules/ {}
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$fcgi_port;
        }
    }
}
CONF
nohup fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:$fcgi_port \
    > "$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
nginx -c "$run/nginx.conf" -p "$run"

url="http://127.0.0.1:$port/FrontDesk/IPSearch.aspx"
for _ in $(seq 60); do
    curl -fs -o /dev/null "$url" && break
    sleep 1
done
echo "$url"
