#!/bin/bash
# Serves src/ with Mono's FastCGI server behind nginx on http://127.0.0.1:PORT (first argument, else $PORT, else 8080)
# until stopped; the FastCGI server listens on 127.0.0.1:PORT+1.
root=$(cd "$(dirname "$0")" && pwd)
port=${1:-${PORT:-8080}}
fcgi=$((port + 1))
tmp=$(mktemp -d)
cat > "$tmp/nginx.conf" <<CONF
pid $tmp/nginx.pid;
events {}
http {
  access_log off;
  server {
    listen 127.0.0.1:$port;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_pass 127.0.0.1:$fcgi;
    }
  }
}
CONF
PATH="$root/stubs:$PATH" fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:$fcgi &
nginx -c "$tmp/nginx.conf" -p "$tmp" -e stderr -g 'daemon off;' &
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$tmp"' EXIT
trap 'exit 0' INT TERM
wait -n
