#!/usr/bin/env bash
# Serves src/ (built into src/bin) at http://127.0.0.1:$PORT/Default.aspx: Mono's FastCGI
# ASP.NET host behind nginx, both on 127.0.0.1. Stopping this script stops both.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
run=$(mktemp -d)
sed -e "s#@RUN@#$run#g" -e "s#@PORT@#$PORT#g" -e "s#@SITE@#$here/src#g" \
    -e "s#@FASTCGI_PORT@#$FASTCGI_PORT#g" "$here/nginx.conf" > "$run/nginx.conf"
fastcgi-mono-server4 /applications=/:"$here/src" /socket=tcp:127.0.0.1:"$FASTCGI_PORT" &
mono_pid=$!
nginx -c "$run/nginx.conf" &
nginx_pid=$!
trap 'kill $nginx_pid $mono_pid 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
echo "Serving http://127.0.0.1:$PORT/Default.aspx"
wait -n
