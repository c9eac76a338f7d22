#!/bin/bash
# Builds the site and serves it on http://127.0.0.1:$PORT/ (8080) through nginx and
# fastcgi-mono-server4. SITE (src/), PORT, FCGI (9000) and NOBUILD=1 let the tests serve a copy.
set -e
cd "$(dirname "$0")"
SITE=${SITE:-$PWD/src} PORT=${PORT:-8080} FCGI=${FCGI:-9000}
[ -n "$NOBUILD" ] || dotnet build src/App.vbproj
RUN=$(mktemp -d)
sed -e "s|@RUN@|$RUN|g" -e "s|@PORT@|$PORT|g" -e "s|@FCGI@|$FCGI|g" -e "s|@SITE@|$SITE|g" nginx.conf > "$RUN/nginx.conf"
fastcgi-mono-server4 /applications=/:"$SITE" /socket=tcp:127.0.0.1:"$FCGI" &
nginx -c "$RUN/nginx.conf" -p "$RUN" &
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$RUN"' EXIT
echo "Serving $SITE on http://127.0.0.1:$PORT/"
wait -n
