#!/bin/bash
# Builds the site and serves it on http://127.0.0.1:8080/ until stopped; given a command, serves while it runs.
set -e
cd "$(dirname "$0")"
dotnet build src
[ -f src/App_Data/cars.db ] || sqlite3 src/App_Data/cars.db < src/App_Data/schema.sql
trap 'kill $(jobs -p) 2>/dev/null' EXIT
PATH="$PWD/stubs:$PATH" fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 &
nginx -p "$PWD/" -c nginx.conf &
for i in $(seq 120); do curl -sf -o /dev/null http://127.0.0.1:8080/ && break; sleep 1; done
if [ $# -gt 0 ]; then "$@"; else wait; fi
