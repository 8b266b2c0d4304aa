#!/bin/bash
# Starts the database the program needs: a PostgreSQL 15 cluster with db/*.sql loaded, and the SQL
# Server stand-in (stubs/SqlServer) on 127.0.0.1:1433 in front of it.
# `start-db.sh`: the program's cluster in ./.run/pg, made and loaded only when there is none yet, so
# its data lasts from one start to the next (remove .run/pg to start from scratch).
# `start-db.sh fresh`: the tests' throw-away cluster in ./.run/pg-test, made and loaded anew each time.
# `start-db.sh stop` stops both.
set -e
cd "$(dirname "$0")"
ROOT=$PWD RUN=$PWD/.run PGBIN=/usr/lib/postgresql/15/bin PGPORT=54329
PGUSER_OS=postgres
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u "$PGUSER_OS" -- "$@"; else "$@"; fi; }

stop() {
  if [ -f "$RUN/tds.pid" ]; then kill "$(cat "$RUN/tds.pid")" 2>/dev/null || true; rm -f "$RUN/tds.pid"; fi
  for d in "$RUN/pg" "$RUN/pg-test"; do
    if [ -f "$d/postmaster.pid" ]; then as_pg "$PGBIN/pg_ctl" -D "$d" -m fast -w stop >/dev/null 2>&1 || true; fi
  done
}

stop
[ "$1" = stop ] && exit 0

DATA=$RUN/pg OPTS=""
[ "$1" = fresh ] && { DATA=$RUN/pg-test OPTS="-c fsync=off"; rm -rf "$DATA"; }
# a cluster whose loading did not finish is made again
[ -f "$DATA/loaded" ] || rm -rf "$DATA"
mkdir -p "$RUN"
[ "$(id -u)" = 0 ] && chown "$PGUSER_OS" "$RUN"
new=""
[ -d "$DATA" ] || { new=1; as_pg "$PGBIN/initdb" -D "$DATA" -U postgres -A trust -E UTF8 --locale=C.UTF-8 >"$RUN/initdb.log"; }
as_pg "$PGBIN/pg_ctl" -D "$DATA" -l "$RUN/pg.log" -w \
  -o "-c listen_addresses=127.0.0.1 -p $PGPORT -k $RUN $OPTS" start >/dev/null
if [ -n "$new" ]; then
  PSQL="$PGBIN/psql -h $RUN -p $PGPORT -U postgres -q -v ON_ERROR_STOP=1"
  $PSQL -d postgres -c "CREATE DATABASE raldelin"
  for f in $(ls db/*.sql 2>/dev/null | LC_ALL=C sort); do
    $PSQL -d raldelin -f "$f" >/dev/null
  done
  as_pg touch "$DATA/loaded"
fi

dotnet build stubs/SqlServer/SqlServer.vbproj -c Release -v q -nologo >"$RUN/build.log" || { cat "$RUN/build.log"; exit 1; }
PG_CONN="Host=$RUN;Port=$PGPORT;Database=raldelin;Username=postgres" \
  nohup dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll >"$RUN/tds.log" 2>&1 &
echo $! >"$RUN/tds.pid"
for i in $(seq 100); do
  (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && { echo "database ready: 127.0.0.1:1433 (PostgreSQL in $DATA, port $PGPORT)"; exit 0; }
  kill -0 "$(cat "$RUN/tds.pid")" 2>/dev/null || break
  sleep 0.2
done
echo "SQL Server stand-in did not start; see $RUN/tds.log" >&2; cat "$RUN/tds.log" >&2; exit 1
