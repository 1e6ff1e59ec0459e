#!/usr/bin/env bash
# Starts the site, loads the test rows, runs the tests and stops the site it started.
cd "$(dirname "$0")"
trap 'nginx -p "$PWD" -c nginx.conf -s stop; pkill -f fastcgi-mono-server4' EXIT
./start.sh && mysql < tests/data.sql && dotnet test tests/Tests.vbproj
