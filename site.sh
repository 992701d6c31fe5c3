#!/usr/bin/env bash
# Builds the site and serves it on 127.0.0.1:$PORT (8080 unless set) through fastcgi-mono-server4
# behind nginx. "bash site.sh" serves until stopped; "bash site.sh test" runs the tests against it.
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8080}
dotnet build src/App.vbproj
[ -f src/App_Data/aspnetdb.sqlite ] || sqlite3 src/App_Data/aspnetdb.sqlite < src/App_Data/aspnetdb.sql
sed "s/FASTCGI_PORT/$((PORT + 1))/; s/PORT/$PORT/" nginx.conf > /tmp/site-nginx.conf
trap 'kill $(jobs -p) 2>/dev/null; nginx -p "$PWD/" -c /tmp/site-nginx.conf -s stop 2>/dev/null || true' EXIT
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:$((PORT + 1)) &
nginx -p "$PWD/" -c /tmp/site-nginx.conf
for i in $(seq 60); do curl -sf -o /dev/null http://127.0.0.1:$PORT/default.aspx && break; sleep 1; done
if [ "$1" = test ]; then
  SITE_URL=http://127.0.0.1:$PORT/ dotnet test tests
else
  echo "Serving http://127.0.0.1:$PORT/default.aspx"
  wait
fi
