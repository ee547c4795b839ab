#!/usr/bin/env bash
# Starts the database stand-in: the local PostgreSQL 15 server (in place of the Oracle server),
# with the role and database that stubs/Setting.xml names and the tables of stubs/db.sql.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
pg_ctlcluster 15 main start >/dev/null 2>&1 || pg_ctlcluster 15 main status >/dev/null
for i in $(seq 30); do pg_isready -q -h 127.0.0.1 && break; sleep 1; done
psql_su() { su postgres -c "psql -v ON_ERROR_STOP=1 -qAt $*"; }
[ "$(psql_su "-c \"SELECT 1 FROM pg_roles WHERE rolname = 'frm'\"")" = 1 ] ||
  psql_su "-c \"CREATE ROLE frm LOGIN PASSWORD 'frm'\""
[ "$(psql_su "-c \"SELECT 1 FROM pg_database WHERE datname = 'frm'\"")" = 1 ] ||
  psql_su "-c \"CREATE DATABASE frm OWNER frm ENCODING 'UTF8' TEMPLATE template0\""
PGPASSWORD=frm PGOPTIONS="-c client_min_messages=warning" psql -v ON_ERROR_STOP=1 -q -h 127.0.0.1 -U frm -d frm -f "$here/db.sql"
