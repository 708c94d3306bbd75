#!/bin/bash
# Starts the address book: PostgreSQL with its database and schema, the build, and the site
# (fastcgi-mono-server4 behind nginx) at http://127.0.0.1:8080/addressbook/default.aspx
set -e
cd "$(dirname "$0")"
pg_ctlcluster 15 main start 2>/dev/null || pg_ctlcluster 15 main status >/dev/null
sql() { su postgres -c "psql -tAc \"$1\""; }
[ "$(sql "SELECT 1 FROM pg_roles WHERE rolname = 'addressbook'")" = 1 ] || sql "CREATE ROLE addressbook LOGIN PASSWORD 'addressbook'"
[ "$(sql "SELECT 1 FROM pg_database WHERE datname = 'addressbook'")" = 1 ] || sql "CREATE DATABASE addressbook OWNER addressbook"
PGPASSWORD=addressbook psql -h 127.0.0.1 -U addressbook -d addressbook -q -f src/App_Data/schema.sql
dotnet build src/App.vbproj
mkdir -p /tmp/addressbook-mail run
for pidfile in run/fastcgi.pid run/nginx.pid; do
    [ -f $pidfile ] && pid=$(cat $pidfile) && kill "$pid" 2>/dev/null && while kill -0 "$pid" 2>/dev/null; do sleep 0.2; done
done
nohup fastcgi-mono-server4 /applications=/:"$PWD"/src/ /socket=tcp:127.0.0.1:9001 > run/fastcgi.log 2>&1 &
echo $! > run/fastcgi.pid
nginx -p "$PWD/" -c nginx.conf
for i in $(seq 60); do curl -sf -o /dev/null http://127.0.0.1:8080/addressbook/default.aspx && break; sleep 2; done
echo "The address book is at http://127.0.0.1:8080/addressbook/default.aspx"
