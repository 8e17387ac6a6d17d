# Sourced by scripts/test.sh and example/run.sh. Starts PostgreSQL on this machine, installing
# Debian's package where it is missing, makes the database galnevia with src/schema.sql when it is
# not there yet (anew when GALNEVIA_FRESH_DB=1), and sets the connection strings that
# CKRBASELIBRARY.ELREZOConnectionInfo reads.
if [ -z "$(ls /usr/lib/postgresql 2>/dev/null)" ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y postgresql
fi
pg_version=$(ls /usr/lib/postgresql | sort -n | tail -n 1)
pg_lsclusters -h | grep -q "^$pg_version main" || pg_createcluster "$pg_version" main
pg_ctlcluster "$pg_version" main status >/dev/null || pg_ctlcluster "$pg_version" main start

as_postgres() { runuser -u postgres -- psql -v ON_ERROR_STOP=1 -qtA "$@"; }
[ "${GALNEVIA_FRESH_DB:-0}" = 1 ] && as_postgres -c "DROP DATABASE IF EXISTS galnevia"
[ -n "$(as_postgres -c "SELECT 1 FROM pg_roles WHERE rolname = 'galnevia'")" ] ||
    as_postgres -c "CREATE ROLE galnevia LOGIN PASSWORD 'galnevia'"
if [ -z "$(as_postgres -c "SELECT 1 FROM pg_database WHERE datname = 'galnevia'")" ]; then
    as_postgres -c "CREATE DATABASE galnevia OWNER galnevia ENCODING 'UTF8' TEMPLATE template0 LC_COLLATE 'C' LC_CTYPE 'C'"
    PGPASSWORD=galnevia psql -h localhost -U galnevia -d galnevia -v ON_ERROR_STOP=1 -q -f "$(dirname "${BASH_SOURCE[0]}")/../src/schema.sql"
fi

export GALNEVIA_CONNECTION_KYU="${GALNEVIA_CONNECTION_KYU:-Host=localhost;Database=galnevia;Username=galnevia;Password=galnevia}"
export GALNEVIA_CONNECTION_COM="${GALNEVIA_CONNECTION_COM:-$GALNEVIA_CONNECTION_KYU}"
