#!/bin/bash
# Builds the site and serves src/ on http://127.0.0.1:8080/ until stopped (Ctrl-C): nginx in front of
# fastcgi-mono-server4 (ASP.NET under Mono), the stand-in for IIS. "start.sh test" runs the tests
# against it instead, then stops both.
set -e
cd "$(dirname "$0")"
dotnet build src -v q -nologo
trap 'kill $(jobs -p) 2>/dev/null' EXIT
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 &
nginx -c "$PWD/nginx.conf" -g 'daemon off;' &
for i in $(seq 60); do curl -sfo /dev/null http://127.0.0.1:8080/webform1.aspx && break; sleep 1; done
if [ "$1" = test ]; then dotnet test tests; else echo "Serving http://127.0.0.1:8080/"; wait; fi
