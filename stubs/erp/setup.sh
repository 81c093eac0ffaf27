#!/bin/bash
# Stand-in for the company's Oracle ERP server: a PostgreSQL 15 cluster "erp" on port 1521 (the port ConexaoOracle
# names) with orafce, role win_verba / password <senha> and database prod (ConexaoOracle's User Id and SERVICE_NAME,
# lower-cased by the Oracle client stand-in in stubs/Oracle), loaded fresh from erp.sql on every run.
# Run as root; idempotent. Needs no systemd.
set -euo pipefail
cd "$(dirname "$0")"
export LC_ALL=C.UTF-8   # the PostgreSQL tools refuse a locale that is not installed (e.g. the program's pt_BR)
export PGOPTIONS='-c client_min_messages=warning'

if ! dpkg -s postgresql-15 postgresql-15-orafce >/dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq postgresql-15 postgresql-15-orafce >/dev/null
fi

if ! pg_lsclusters -h | awk '$1 == 15 && $2 == "erp"' | grep -q .; then
    pg_createcluster --locale C.UTF-8 -p 1521 15 erp >/dev/null
fi
pg_ctlcluster 15 erp status >/dev/null 2>&1 || pg_ctlcluster 15 erp start

pgsql() { runuser -u postgres -- psql -X -q -p 1521 -v ON_ERROR_STOP=1 "$@"; }

pgsql -d postgres <<'SQL'
DO $$ BEGIN
    IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'win_verba') THEN CREATE ROLE win_verba; END IF;
END $$;
ALTER ROLE win_verba LOGIN PASSWORD '<senha>';
DROP DATABASE IF EXISTS prod WITH (FORCE);
CREATE DATABASE prod OWNER win_verba;
-- Oracle's 'dd.MM.yyyy' date literals, and orafce's functions (NVL, TRUNC(date), SYSDATE(), DUAL) without a prefix.
ALTER DATABASE prod SET datestyle TO 'ISO, DMY';
ALTER DATABASE prod SET search_path TO "$user", public, oracle;
SQL
pgsql -d prod -c 'CREATE EXTENSION orafce'
pgsql -d prod -c 'SET ROLE win_verba' -f - < erp.sql
echo "ERP stand-in ready: PostgreSQL on port 1521, database prod"
