#!/usr/bin/env bash
# Installs what is missing, starts MariaDB, loads the schema, builds, and serves the site
# through fastcgi-mono-server4 behind nginx on http://127.0.0.1:8080.
set -e
cd "$(dirname "$0")"
if ! dpkg -s mono-fastcgi-server4 mono-mcs mariadb-server nginx-light curl >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-fastcgi-server4 mono-mcs mariadb-server nginx-light curl
fi
mysqladmin ping >/dev/null 2>&1 || service mariadb start
mysql < schema.sql
dotnet build src/App.vbproj
nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 > /tmp/replicar-fastcgi.log 2>&1 &
nginx -p "$PWD" -c nginx.conf
for i in $(seq 60); do
    curl -sf -o /dev/null http://127.0.0.1:8080/Replicar_Equipos.aspx && exit 0
    sleep 1
done
echo "the site did not answer" >&2; exit 1
