#!/usr/bin/env bash
# Creates the application's PostgreSQL role and databases where missing and applies each database's
# DDL (it can run again). Run as root with PostgreSQL 15 started. Usage: setup-databases.sh [suffix]
# (the tests' databases carry the suffix _test).
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
suffix=${1:-}
as_postgres() { runuser -u postgres -- psql -v ON_ERROR_STOP=1 -qtA "$@"; }

if [ -z "$(as_postgres -c "SELECT 1 FROM pg_roles WHERE rolname = 'lsapp'")" ]; then
    as_postgres -c "CREATE ROLE lsapp LOGIN PASSWORD 'lsapp'"
fi
for source in ApplicationData NorthwindData InvoiceManagementEcosystemData; do
    db=$(echo "$source" | tr '[:upper:]' '[:lower:]')$suffix
    if [ -z "$(as_postgres -c "SELECT 1 FROM pg_database WHERE datname = '$db'")" ]; then
        as_postgres -c "CREATE DATABASE $db OWNER lsapp"
    fi
    PGPASSWORD=lsapp psql -h 127.0.0.1 -U lsapp -d "$db" -v ON_ERROR_STOP=1 -q -f "$here/007_EmployeeVacationsData/src/$source/$source.sql"
done
