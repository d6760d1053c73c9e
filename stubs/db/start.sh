#!/usr/bin/env bash
# Stand-in for the Oracle server: starts PostgreSQL on 127.0.0.1 in a folder of its own (initdb when
# new, as the postgres user when run as root), then creates the database h0791qf anew with the
# program's schema (src/DB/H0791QF.sql) and the sample rows of sample.sql.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
data=${H0791QF_PGDATA:-/tmp/h0791qf-pgdata}
port=${H0791QF_PGPORT:-55432}
bin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -n 1)
as_pg() { if [ "$(id -u)" = 0 ]; then su postgres -s /bin/bash -c "$*"; else bash -c "$*"; fi; }
if [ ! -f "$data/PG_VERSION" ]; then
  mkdir -p "$data"; [ "$(id -u)" = 0 ] && chown postgres "$data"
  as_pg "$bin/initdb -D '$data' -U postgres -A trust -E UTF8 --no-locale >/dev/null"
fi
if ! as_pg "$bin/pg_ctl -D '$data' status" >/dev/null 2>&1; then
  as_pg "$bin/pg_ctl -D '$data' -l '$data/server.log' -w -o \"-h 127.0.0.1 -p $port -k /tmp\" start" >/dev/null
fi
psql() { command psql -h 127.0.0.1 -p "$port" -U postgres -v ON_ERROR_STOP=1 -q "$@"; }
psql -d postgres -c "DROP DATABASE IF EXISTS h0791qf WITH (FORCE)"
psql -d postgres -c "DO \$\$BEGIN IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'h0791qf') THEN CREATE ROLE h0791qf LOGIN PASSWORD 'h0791qf'; END IF; END\$\$"
psql -d postgres -c "CREATE DATABASE h0791qf OWNER h0791qf"
PGPASSWORD=h0791qf command psql -h 127.0.0.1 -p "$port" -U h0791qf -d h0791qf -v ON_ERROR_STOP=1 -q \
  -f "$here/../../src/DB/H0791QF.sql" -f "$here/sample.sql"
echo "PostgreSQL ready on 127.0.0.1:$port, database h0791qf"
