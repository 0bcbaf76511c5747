#!/usr/bin/env bash
# Installs what the program and its tests need (Mono, Xvfb, PostgreSQL), starts PostgreSQL and loads
# the stand-in ERP database (stubs/optima.sql) into CDN_Demo, the database that the settings name.
set -euo pipefail
cd "$(dirname "$0")"
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
command -v pg_ctlcluster >/dev/null || need+=(postgresql)
locale -a 2>/dev/null | grep -qi '^pl_PL.utf8' || need+=(locales)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi
if ! locale -a | grep -qi '^pl_PL.utf8'; then
  sed -i 's/^# *pl_PL.UTF-8/pl_PL.UTF-8/' /etc/locale.gen && locale-gen >/dev/null
fi
read -r version cluster port status _ <<<"$(pg_lsclusters -h | head -n 1)"
if [ "$status" = down ]; then
  # A server stopped without cleaning up (a machine image taken while it ran) leaves its socket and lock.
  rm -f /var/run/postgresql/.s.PGSQL.$port /var/run/postgresql/.s.PGSQL.$port.lock
  pg_ctlcluster $version $cluster start || { tail -n 5 /var/log/postgresql/postgresql-$version-$cluster.log; exit 1; }
fi
for i in $(seq 30); do su postgres -c "psql -qtAc 'select 1'" >/dev/null 2>&1 && break; sleep 1; done
su postgres -c "psql -qtAc \"select 1 from pg_roles where rolname = 'magazyn'\"" | grep -q 1 ||
  su postgres -c "psql -qc \"create role magazyn login password 'magazyn'\""
su postgres -c "psql -qtAc \"select 1 from pg_database where datname = 'CDN_Demo'\"" | grep -q 1 ||
  su postgres -c "createdb -O magazyn CDN_Demo"
PGPASSWORD=magazyn PGOPTIONS="-c client_min_messages=warning" psql -q -h localhost -U magazyn -d CDN_Demo -v ON_ERROR_STOP=1 -f optima.sql >/dev/null
