#!/bin/sh
# Stops what start.sh started (nginx and mono-fastcgi-server4, by their pid files).
RUN="${RUN:-/tmp/garvilix-web}"
[ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2>/dev/null
[ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null
rm -f "$RUN/nginx.pid" "$RUN/fastcgi.pid"
