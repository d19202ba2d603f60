#!/usr/bin/env bash
# Serves the web application with mono-fastcgi-server4 behind nginx at http://127.0.0.1:PORT,
# in the foreground until stopped; ends both on exit.
# Usage: ./start.sh [PORT] [SITE_DIR]   (defaults: 8080 and src/ beside this script; build it first)
set -eu
port=${1:-8080}
site=$(cd "${2:-$(dirname "$0")/src}" && pwd)
run=$(mktemp -d)
cat > "$run/nginx.conf" <<CONF
user $(id -un);
worker_processes 1;
daemon off;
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
        root $site;
        charset utf-8;
        location / {
            index Default.aspx;
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass unix:$run/fastcgi.sock;
        }
    }
}
CONF
fastcgi-mono-server4 --applications=/:"$site" --socket=unix:"$run/fastcgi.sock" &
mono=$!
nginx -c "$run/nginx.conf" &
web=$!
trap 'kill $web $mono 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
wait -n $web $mono
