#!/usr/bin/env bash
# Builds everything and runs all tests against the site that start.sh serves, with the tests'
# own rows loaded; stops the site, and PostgreSQL if it was not running before, when done.
set -euo pipefail
cd "$(dirname "$0")"

pg_was_up=$(pg_lsclusters -h 2>/dev/null | awk '$4 == "online"' | head -n 1)
finish() {
    ./start.sh stop
    if [ -z "$pg_was_up" ]; then
        read -r PGVER PGCLUSTER _ < <(pg_lsclusters -h | head -n 1)
        pg_ctlcluster "$PGVER" "$PGCLUSTER" stop
    fi
}
trap finish EXIT

./start.sh
PGOPTIONS=--client-min-messages=warning PGPASSWORD=hospital psql -q -h 127.0.0.1 -U hospital -d hospital -v ON_ERROR_STOP=1 -f tests/seed.sql
SITE_URL=http://127.0.0.1:8080 SITE_DIR="$PWD/src" dotnet test tests/App.Tests.vbproj -nologo
