#!/usr/bin/env bash
# Sets up this machine for Northwind, then runs the tests (bash run.sh test) or starts the program (bash run.sh).
set -e
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v xauth >/dev/null || ! command -v pg_ctlcluster >/dev/null; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth postgresql
fi
# A server that no longer runs can leave its socket lock behind, naming a pid that another process may have now.
pg_isready -q || { rm -f /var/run/postgresql/.s.PGSQL.*.lock; service postgresql start; }
sql() { runuser -u postgres -- psql -qtAc "$1"; }
[ "$(sql "SELECT 1 FROM pg_roles WHERE rolname = 'northwind'")" = 1 ] || sql "CREATE ROLE northwind LOGIN PASSWORD 'northwind'"
if [ "$(sql "SELECT 1 FROM pg_database WHERE datname = 'northwind'")" != 1 ]; then
    sql "CREATE DATABASE northwind OWNER northwind"
    fresh=1
fi
# The tests start from the rows of the schema file.
if [ -n "$fresh" ] || [ "$1" = test ]; then
    PGPASSWORD=northwind psql -q -v ON_ERROR_STOP=1 -h localhost -U northwind -d northwind -f NorthwindDatabase/schema.sql
fi
if [ "$1" = test ]; then
    # After ten refused display numbers, xvfb-run runs the tests with no X server:
    # start at a number of this run's own, past those that other X servers take first, and show what the server prints.
    xvfb-run -n $((RANDOM % 30000 + 100)) -a -e /dev/stderr dotnet test tests/NorthwindTests.vbproj
else
    dotnet build src -c Release
    if [ -n "$DISPLAY" ]; then mono src/bin/Release/net48/Northwind.exe; else xvfb-run -a mono src/bin/Release/net48/Northwind.exe; fi
fi
