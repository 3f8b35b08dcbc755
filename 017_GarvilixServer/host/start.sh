#!/bin/sh
# Starts the Garvilix web service (017): mono-fastcgi-server4 serving the web application folder
# 017_GarvilixServer/src, and nginx in front of it on 127.0.0.1:$PORT (default 8080).
# The web app's bin/ gets the application folder build/app/* (DLLs, plug-ins, config.xml) as links.
# Needs the Debian packages nginx-light and mono-fastcgi-server4. Stop with stop.sh.
set -e
HOST=$(cd "$(dirname "$0")" && pwd)
ROOT=$(cd "$HOST/../.." && pwd)
WEB="$ROOT/017_GarvilixServer/src"
APP="${APP:-$ROOT/build/app}"
PORT="${PORT:-8080}"
FCGI="${FCGI:-9008}"
RUN="${RUN:-/tmp/garvilix-web}"

mkdir -p "$RUN" "$WEB/bin" "$WEB/Log"
for f in "$APP"/*; do ln -sf "$f" "$WEB/bin/"; done

sed -e "s#@RUN@#$RUN#g" -e "s#@WEB@#$WEB#g" -e "s#@PORT@#$PORT#g" -e "s#@FCGI@#$FCGI#g" \
    "$HOST/nginx.conf" > "$RUN/nginx.conf"

# The log4net files (.\Log\<method>_<time>_<guid>.txt) go to $WEB/Log, ASP.NET's working folder being the
# web app's; MONO_IOMAP=all because the code joins paths with '\'.
cd "$WEB"
MONO_IOMAP=all nohup fastcgi-mono-server4 /applications=/:"$WEB" /socket=tcp:127.0.0.1:$FCGI \
    > "$RUN/fastcgi.log" 2>&1 &
echo $! > "$RUN/fastcgi.pid"
nginx -c "$RUN/nginx.conf"
echo "Garvilix web service: http://127.0.0.1:$PORT/Default.asmx (logs in $RUN)"
