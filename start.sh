#!/bin/bash
# Installs what is missing, starts PostgreSQL (laying the schema and sample data on a new database), builds, and serves
# the page on http://127.0.0.1:8080 through Mono's FastCGI server behind nginx.
# "./start.sh test" lays the database afresh and then runs the tests against the running site.
set -e
cd "$(dirname "$0")"
root=$(pwd)
missing=""
for package in mono-complete mono-fastcgi-server4 nginx-light postgresql; do
    dpkg -s $package > /dev/null 2>&1 || missing="$missing $package"
done
if [ -n "$missing" ]; then
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing > /dev/null
fi

service postgresql start > /dev/null
su postgres -c "psql -tAc \"SELECT 1 FROM pg_roles WHERE rolname = 'cas'\"" | grep -q 1 ||
    su postgres -c "psql -qc \"CREATE ROLE cas LOGIN PASSWORD 'cas'\""
if ! su postgres -c "psql -tAc \"SELECT 1 FROM pg_database WHERE datname = 'cas'\"" | grep -q 1 || [ "$1" = test ]; then
    su postgres -c "psql -qc 'DROP DATABASE IF EXISTS cas WITH (FORCE)' -c 'CREATE DATABASE cas OWNER cas'"
    PGPASSWORD=cas psql -h 127.0.0.1 -U cas -d cas -q -v ON_ERROR_STOP=1 -f db/schema.sql -f stubs/sample-data.sql
fi

if [ "$1" = test ]; then
    dotnet build tests/Tests.vbproj -nologo -v:q -clp:ErrorsOnly
else
    dotnet build src/App.vbproj -nologo -v:q -clp:ErrorsOnly
fi

mkdir -p .run
for server in mono nginx; do
    [ -f .run/$server.pid ] && kill "$(cat .run/$server.pid)" 2> /dev/null || true
done
sleep 1
nohup fastcgi-mono-server4 /applications=/:"$root/site/" /socket=tcp:127.0.0.1:9000 > .run/mono.log 2>&1 &
echo $! > .run/mono.pid
nginx -p "$root/" -c host/nginx.conf
for attempt in $(seq 60); do
    curl -sf -o /dev/null http://127.0.0.1:8080/SignIn.aspx && break
    sleep 1
done
echo "Sign in at: http://127.0.0.1:8080/SignIn.aspx?ReturnUrl=%2FNS%2FNSBloodTransfusionMonitoring.aspx%3FPt_No%3DPT0001%26IpNo%3DIP2026001%26DoCode%3DD01%26AdmitDate%3D10%2F12%2F2026%26Cmodule%3DNS"

if [ "$1" = test ]; then
    dotnet test tests/Tests.vbproj -nologo --no-build
fi
