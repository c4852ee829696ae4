#!/usr/bin/env bash
# Makes this machine ready to build, test and run the program: Mono with WinForms (mono-devel brings the assemblies
# the test host loads), Xvfb (and libxtst6, which the tests click through) and PostgreSQL 15 from Debian (installed
# when missing), a running cluster, the role "tiger" and the database given as $1 (default hr) with the SQL Anywhere
# prelude and db/schema.sql applied; --fresh as $2 makes that database anew.
set -euo pipefail
db="${1:-hr}"
here="$(cd "$(dirname "$0")" && pwd)"
need=()
for p in mono-runtime mono-devel libmono-system-windows-forms4.0-cil \
         libmono-system-data4.0-cil libgdiplus xvfb xauth libxtst6 fonts-noto-ui-core fonts-urw-base35 postgresql; do
  dpkg -s "$p" 2>/dev/null | grep -q "ok installed" || need+=("$p")
done
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi
pg_lsclusters -h | grep -q online || pg_ctlcluster 15 main start
as_pg() { su postgres -c "psql -v ON_ERROR_STOP=1 -qAt $*"; }
[ "$(as_pg "-c \"select 1 from pg_roles where rolname='tiger'\"")" = 1 ] ||
  as_pg "-c \"create role tiger login superuser password 'tiger'\""
[ "${2:-}" = --fresh ] && as_pg "-c \"drop database if exists $db\""
[ "$(as_pg "-c \"select 1 from pg_database where datname='$db'\"")" = 1 ] ||
  as_pg "-c \"create database $db owner tiger\""
export PGPASSWORD=tiger
psql -h 127.0.0.1 -U tiger -d "$db" -v ON_ERROR_STOP=1 -q -f "$here/../stubs/prelude.sql"
PGOPTIONS='-c search_path=dba,public,dbo' psql -h 127.0.0.1 -U tiger -d "$db" -v ON_ERROR_STOP=1 -q -f "$here/schema.sql"
