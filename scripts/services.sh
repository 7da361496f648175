#!/usr/bin/env bash
# Starts the local PostgreSQL server and the SQL Server stand-in, and creates the databases that are
# missing. Running it again does no harm. With "test", the test databases are made anew.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
pgdata=/var/lib/postgresql/renvetor
pgbin=$(ls -d /usr/lib/postgresql/*/bin | tail -n 1)
as_pg() { su postgres -c "$*"; }

if [ ! -f "$pgdata/PG_VERSION" ]; then
  install -d -o postgres -g postgres "$pgdata"
  as_pg "$pgbin/initdb -D $pgdata -A trust -U postgres -E UTF8 --locale=C.UTF-8" >/dev/null
fi
if ! as_pg "$pgbin/pg_ctl -D $pgdata status" >/dev/null 2>&1; then
  as_pg "$pgbin/pg_ctl -D $pgdata -w -l $pgdata/server.log -o \"-p 55432 -k /tmp -c listen_addresses=127.0.0.1\" start" >/dev/null
fi
psql() { command psql -h 127.0.0.1 -p 55432 -U postgres -v ON_ERROR_STOP=1 -q "$@"; }
psql -tc "SELECT 1 FROM pg_roles WHERE rolname = 'renvetor'" | grep -q 1 ||
  psql -c "CREATE ROLE renvetor LOGIN SUPERUSER PASSWORD 'renvetor'"

dotnet build "$root/stubs/TdsServer/TdsServer.vbproj" -nologo -v q >/dev/null
tds="$root/stubs/TdsServer/bin/Debug/TdsServer.dll"

# make_db NAME SCHEMA: creates an empty database and loads Odoo's (psql) or the add-on's (T-SQL) schema.
make_db() {
  psql -c "CREATE DATABASE $1 OWNER renvetor"
  if [ "$2" = odoo ]; then
    psql -U renvetor -d "$1" -f "$root/stubs/odoo.sql" || { psql -c "DROP DATABASE $1"; exit 1; }
  else
    dotnet "$tds" --load "Host=127.0.0.1;Port=55432;Username=renvetor;Database=$1" "$root/db/schema.sql" ||
      { psql -c "DROP DATABASE $1"; exit 1; }
  fi
}
for db in odoo:odoo renvetor:addon; do
  psql -tc "SELECT 1 FROM pg_database WHERE datname = '${db%%:*}'" | grep -q 1 || make_db "${db%%:*}" "${db##*:}"
done
if [ "${1:-}" = test ]; then
  for db in odoo_test:odoo renvetor_test:addon; do
    psql -c "DROP DATABASE IF EXISTS ${db%%:*} WITH (FORCE)"
    make_db "${db%%:*}" "${db##*:}"
  done
fi

pkill -f "TdsServer.dll 14330" && sleep 0.5 || true
nohup dotnet "$tds" 14330 "Host=127.0.0.1;Port=55432;Username=renvetor;Password=renvetor" >/tmp/renvetor-tds.log 2>&1 &
for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done

# The update server: SYS-UPDATE.exe served over HTTP on 127.0.0.1:18080.
dotnet build "$root/stubs/SysUpdate/SysUpdate.vbproj" -nologo -v q -o "$root/.run/update" >/dev/null
if ! (exec 3<>/dev/tcp/127.0.0.1/18080) 2>/dev/null; then
  nohup python3 -m http.server 18080 --bind 127.0.0.1 --directory "$root/.run/update" >/tmp/renvetor-update.log 2>&1 &
  for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/18080) 2>/dev/null && break; sleep 0.2; done
fi
