#!/usr/bin/env bash
# Builds every part and runs all tests under Mono: it starts a PostgreSQL cluster on loopback (at
# PGPORT, 55432 unless set) with the test data and an X display for the screens, and stops them after.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build All.slnx
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"

export PGPORT=${PGPORT:-55432}
pgbin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -n 1)
pgdata=$(mktemp -d)
as_postgres() { if [ "$(id -u)" = 0 ]; then chown postgres "$pgdata"; runuser -u postgres -- "$@"; else "$@"; fi; }
as_postgres "$pgbin/initdb" -D "$pgdata" -U postgres --auth=trust > /dev/null
as_postgres "$pgbin/pg_ctl" -D "$pgdata" -l "$pgdata/log" -w -o "-c listen_addresses=127.0.0.1 -p $PGPORT -k $pgdata" start
trap 'as_postgres "$pgbin/pg_ctl" -D "$pgdata" -m fast -w stop > /dev/null; rm -rf "$pgdata"' EXIT
psql -q -h 127.0.0.1 -U postgres -c 'CREATE DATABASE "DEMODATA"'
psql -q -h 127.0.0.1 -U postgres -d DEMODATA -f tests/AppTests/demodata.sql

export MONO_IOMAP=all
out=$(mktemp)
status=0
mono "$runner" tests/ServiceTests/bin/Debug/net48/ServiceTests.dll -noshadow | tee "$out" || status=1
xvfb-run -a mono "$runner" tests/AppTests/bin/Debug/net48/AppTests.dll -noshadow | tee -a "$out" || status=1
# One plain closing line over both assemblies.
awk '/Total: /{gsub(",", ""); for (i = 1; i <= NF; i++) { if ($i == "Total:") t += $(i+1); if ($i == "Errors:" || $i == "Failed:" || $i == "Skipped:") f += $(i+1) } }
     END { printf "%d passed, %d failed\n", t - f, f }' "$out"
rm -f "$out"
exit $status
