#!/usr/bin/env bash
# Installs what is missing (Debian), builds the application, starts PostgreSQL and creates the database
# from db/schema.sql and db/seed.sql when it is absent (FRESH_DB=1: anew, with empty stand-in stores).
# Sourced by start.sh and test.sh.
set -euo pipefail
ROOT=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
need=()
command -v mono >/dev/null || need+=(mono-devel)
command -v fastcgi-mono-server4 >/dev/null || need+=(mono-fastcgi-server4)
command -v nginx >/dev/null || need+=(nginx-light)
command -v pg_ctlcluster >/dev/null || need+=(postgresql)
command -v curl >/dev/null || need+=(curl)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

dotnet build "$ROOT/App/src/App.vbproj" -nologo -v q

cluster=$(pg_lsclusters -h | awk 'NR == 1 { print $1 " " $2 }')
[ -n "$cluster" ] || { pg_createcluster 15 main >/dev/null; cluster="15 main"; }
pg_ctlcluster $cluster start 2>/dev/null || true
until su postgres -c "pg_isready -q -h 127.0.0.1"; do sleep 1; done
if [ "${FRESH_DB:-}" = 1 ]; then
  su postgres -c "dropdb --if-exists --force facturador"
  rm -rf "$ROOT/web/App_Data"
fi
if ! su postgres -c "psql -tAc \"SELECT 1 FROM pg_database WHERE datname = 'facturador'\"" | grep -q 1; then
  su postgres -c "psql -q -c \"CREATE ROLE facturador LOGIN PASSWORD 'facturador'\"" 2>/dev/null || true
  su postgres -c "psql -q -c 'CREATE DATABASE facturador OWNER facturador'"
  PGPASSWORD=facturador psql -q -h 127.0.0.1 -U facturador -d facturador -v ON_ERROR_STOP=1 -f "$ROOT/db/schema.sql" -f "$ROOT/db/seed.sql"
fi
