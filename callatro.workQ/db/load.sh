#!/usr/bin/env bash
# Creates the workQ database in PostgreSQL (dropping one that is there) and loads it: tables,
# procedures, views, special procedures and lookup rows.
#   bash load.sh [psql connection options]     e.g. bash load.sh -h 127.0.0.1 -p 55433 -U postgres
# The database is named workQ, or $WORKQ_DB when set.
set -euo pipefail
cd "$(dirname "$0")"
db="${WORKQ_DB:-workQ}"
export PGOPTIONS="-c client_min_messages=warning"
psql "$@" -v ON_ERROR_STOP=1 -q -d postgres -c "DROP DATABASE IF EXISTS \"$db\" WITH (FORCE)" -c "CREATE DATABASE \"$db\""
psql "$@" -v ON_ERROR_STOP=1 -q -d "$db" -f 01_tables.sql -f 02_procedures.sql -f 03_views.sql \
    -f 04_view_procedures.sql -f 05_special.sql -f 06_data.sql
