#!/bin/sh
# Starts the local PostgreSQL that stands in for the company's SQL Server, creates the login role sa and the
# database enadb2000 that App.config names where they are missing, then loads schema.sql and the SQL files given.
set -e
service postgresql start
runuser -u postgres -- psql -q <<'SQL'
select 'create role sa login password ''sa''' where not exists (select from pg_roles where rolname = 'sa') \gexec
select 'create database enadb2000 owner sa' where not exists (select from pg_database where datname = 'enadb2000') \gexec
SQL
for f in "$(dirname "$0")/schema.sql" "$@"; do
  PGPASSWORD=sa psql -q -v ON_ERROR_STOP=1 -h localhost -U sa -d enadb2000 -f "$f"
done
