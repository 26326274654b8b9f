#!/usr/bin/env bash
# Builds the site and serves it at http://127.0.0.1:8080: nginx in front of Mono's FastCGI server.
# Given a command, runs it against the site, then stops with its exit code; else serves until Ctrl+C.
set -e
cd "$(dirname "$0")"
dotnet build src
fastcgi-mono-server4 --applications=/:src --socket=tcp:127.0.0.1:9000 &
nginx -p . -c nginx.conf &
trap 'kill $(jobs -p)' EXIT
for i in $(seq 60); do
    [ "$(curl -s -o /dev/null -w '%{http_code}' http://127.0.0.1:8080/Login.aspx)" = 200 ] && break
    sleep 1
done
if [ $# -gt 0 ]; then "$@"; else echo "Serving http://127.0.0.1:8080/EMR/Appointments.aspx"; wait; fi
