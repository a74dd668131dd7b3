#!/usr/bin/env bash
# Installs what is missing (Mono, libgdiplus, PostgreSQL), starts the server, creates the role and
# the database fennoren and loads the schema, then each SQL file named as an argument.
# It can run again.
set -euo pipefail
missing=()
for package in mono-devel libgdiplus postgresql; do
    dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y "${missing[@]}"
fi
pg_lsclusters -h | awk '$4 != "online" {print $1, $2}' | while read -r version cluster; do
    pg_ctlcluster "$version" "$cluster" start
done
as_postgres() { su postgres -c "psql -tAq -v ON_ERROR_STOP=1 -c \"$1\""; }
[ -n "$(as_postgres "SELECT 1 FROM pg_roles WHERE rolname = 'fennoren'")" ] ||
    as_postgres "CREATE ROLE fennoren LOGIN PASSWORD 'fennoren'"
[ -n "$(as_postgres "SELECT 1 FROM pg_database WHERE datname = 'fennoren'")" ] ||
    as_postgres "CREATE DATABASE fennoren OWNER fennoren"
for file in "$(dirname "$0")/schema.sql" "$@"; do
    PGPASSWORD=fennoren PGOPTIONS="-c client_min_messages=warning" psql -h localhost -U fennoren -d fennoren -q -v ON_ERROR_STOP=1 -f "$file"
done
