#!/bin/bash
# Starts the database the program needs: a throw-away PostgreSQL 15 cluster in ./.run/pg with db/*.sql
# loaded, and the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:1433 in front of it.
# `start-db.sh stop` stops both. Starting again first throws the old cluster away.
set -e
cd "$(dirname "$0")"
ROOT=$PWD RUN=$PWD/.run PGBIN=/usr/lib/postgresql/15/bin PGPORT=54329
PGUSER_OS=postgres
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u "$PGUSER_OS" -- "$@"; else "$@"; fi; }

stop() {
  if [ -f "$RUN/tds.pid" ]; then kill "$(cat "$RUN/tds.pid")" 2>/dev/null || true; rm -f "$RUN/tds.pid"; fi
  if [ -f "$RUN/pg/postmaster.pid" ]; then as_pg "$PGBIN/pg_ctl" -D "$RUN/pg" -m fast -w stop >/dev/null || true; fi
}

stop
[ "$1" = stop ] && exit 0

rm -rf "$RUN/pg"
mkdir -p "$RUN"
[ "$(id -u)" = 0 ] && chown "$PGUSER_OS" "$RUN"
as_pg "$PGBIN/initdb" -D "$RUN/pg" -U postgres -A trust -E UTF8 --locale=C.UTF-8 >"$RUN/initdb.log"
as_pg "$PGBIN/pg_ctl" -D "$RUN/pg" -l "$RUN/pg.log" -w \
  -o "-c listen_addresses=127.0.0.1 -p $PGPORT -k $RUN -c fsync=off" start >/dev/null
PSQL="$PGBIN/psql -h $RUN -p $PGPORT -U postgres -q -v ON_ERROR_STOP=1"
$PSQL -d postgres -c "CREATE DATABASE raldelin"
for f in $(ls db/*.sql 2>/dev/null | LC_ALL=C sort); do
  $PSQL -d raldelin -f "$f" >/dev/null
done

dotnet build stubs/SqlServer/SqlServer.vbproj -c Release -v q -nologo >"$RUN/build.log" || { cat "$RUN/build.log"; exit 1; }
PG_CONN="Host=$RUN;Port=$PGPORT;Database=raldelin;Username=postgres" \
  nohup dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll >"$RUN/tds.log" 2>&1 &
echo $! >"$RUN/tds.pid"
for i in $(seq 100); do
  (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && { echo "database ready: 127.0.0.1:1433 (PostgreSQL on $RUN, port $PGPORT)"; exit 0; }
  kill -0 "$(cat "$RUN/tds.pid")" 2>/dev/null || break
  sleep 0.2
done
echo "SQL Server stand-in did not start; see $RUN/tds.log" >&2; cat "$RUN/tds.log" >&2; exit 1
