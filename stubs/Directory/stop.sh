#!/bin/sh
# Stand-in for Active Directory (stop script): ends the slapd that start.sh started.
DIR=${GARVILIX_DIRECTORY_DIR:-$(cd "$(dirname "$0")" && pwd)/../../build/directory}
[ -f "$DIR/slapd.pid" ] && kill "$(cat "$DIR/slapd.pid")" 2>/dev/null && rm -f "$DIR/slapd.pid"
exit 0
