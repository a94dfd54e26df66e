#!/usr/bin/env bash
# Serves a built site folder (default: src/) with fastcgi-mono-server4 behind nginx on 127.0.0.1:$PORT
# (default 8080) until stopped; ends both servers when it ends.
set -eu
site=$(cd "${1:-$(dirname "$0")/src}" && pwd)
port=${PORT:-8080}
run=$(mktemp -d)
cat > "$run/nginx.conf" <<CONF
daemon off;
master_process off;
pid $run/nginx.pid;
error_log $run/error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run/body;
    fastcgi_temp_path $run/fastcgi;
    server {
        listen 127.0.0.1:$port;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME $site\$fastcgi_script_name;
            fastcgi_pass unix:$run/mono.sock;
        }
    }
}
CONF
fastcgi-mono-server4 --applications=/:"$site" --socket=unix --filename="$run/mono.sock" &
mono=$!
nginx -c "$run/nginx.conf" &
web=$!
trap 'kill $mono $web 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
echo "Serving $site at http://127.0.0.1:$port/hosts/editfolder.aspx"
wait -n
