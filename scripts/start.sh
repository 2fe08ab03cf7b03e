#!/usr/bin/env bash
# Builds the site, creates its database from src/schema.sql when it is missing, and serves it on
# 127.0.0.1 with Debian's mono-fastcgi-server4 behind nginx until stopped (Ctrl+C stops both).
#   scripts/start.sh [port]      port: the argument, else $PORT, else 8080
# APP_ROOT names another application folder to serve, which gets a copy of the built site.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
port=${1:-${PORT:-8080}}
root=${APP_ROOT:-$here/src}

dotnet build "$here/src/App.vbproj" -nologo -v quiet
mkdir -p "$root/App_Data"
root=$(cd "$root" && pwd)
if [ "$root" != "$here/src" ]; then
    cp -r "$here/src/bin" "$here/src/web.config" "$root/"
fi
[ -f "$root/App_Data/app.db" ] || sqlite3 "$root/App_Data/app.db" < "$here/src/schema.sql"

run=$(mktemp -d)
cat > "$run/nginx.conf" <<CONF
daemon off;
user $(id -un);
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run/body;
    fastcgi_temp_path $run/fastcgi;
    proxy_temp_path $run/proxy;
    uwsgi_temp_path $run/uwsgi;
    scgi_temp_path $run/scgi;
    server {
        listen 127.0.0.1:$port;
        root $root;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass unix:$run/fastcgi.sock;
        }
    }
}
CONF

fastcgi-mono-server4 /applications=/:"$root" /socket=unix /filename="$run/fastcgi.sock" /logfile="$run/fastcgi.log" &
fastcgi=$!
nginx -c "$run/nginx.conf" -p "$run" &
web=$!
trap 'kill $fastcgi $web 2>/dev/null; wait 2>/dev/null; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
echo "Serving http://127.0.0.1:$port/passwords/shared/viewdependencies.aspx"
wait
