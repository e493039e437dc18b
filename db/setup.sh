#!/bin/sh
# Sets up the PostgreSQL database test, which stands in for the SQL Server named in the settings.
# Installs PostgreSQL where it is missing and starts it; safe to run again.
set -e
cd "$(dirname "$0")"
if ! command -v pg_ctlcluster >/dev/null; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y postgresql
fi
# Where no server answers, a socket lock left by one that is gone (its PID still held by a zombie) would stop a new one.
if ! pg_isready -q; then
    rm -f /var/run/postgresql/.s.PGSQL.5432.lock
    service postgresql start
fi
runuser -u postgres -- psql -q -v ON_ERROR_STOP=1 <<'SQL'
SELECT 'CREATE ROLE test LOGIN PASSWORD ''test''' WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'test')\gexec
SELECT 'CREATE DATABASE test OWNER test' WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = 'test')\gexec
SQL
PGPASSWORD=test PGOPTIONS="-c client_min_messages=warning" psql -q -h localhost -U test -d test -v ON_ERROR_STOP=1 -f schema.sql
