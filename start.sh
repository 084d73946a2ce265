#!/usr/bin/env bash
# Builds the theme and serves src/ at http://127.0.0.1:$PORT/HelpDeskWSSite_SingleVersion/
# (fastcgi-mono-server4 behind nginx) until it is stopped; then stops both servers.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
port=${PORT:-8080}
dotnet build "$here/src/App.vbproj" -nologo -v q
run=$(mktemp -d)
pids=
trap 'kill $pids 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
cat > "$run/nginx.conf" <<CONF
user $(id -un) $(id -gn);
pid $run/nginx.pid;
daemon off;
events {}
http {
    include /etc/nginx/mime.types;
    access_log off;
    client_body_temp_path $run/body;
    fastcgi_temp_path $run/fastcgi;
    server {
        listen 127.0.0.1:$port;
        location /HelpDeskWSSite_SingleVersion/ {
            include /etc/nginx/fastcgi_params;
            fastcgi_index Default.aspx;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass unix:$run/mono.sock;
        }
    }
}
CONF
fastcgi-mono-server4 /applications=/HelpDeskWSSite_SingleVersion:"$here/src" /socket=unix /filename="$run/mono.sock" &
pids="$pids $!"
nginx -e "$run/error.log" -p "$run" -c "$run/nginx.conf" &
pids="$pids $!"
echo "serving http://127.0.0.1:$port/HelpDeskWSSite_SingleVersion/"
wait
