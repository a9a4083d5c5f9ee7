#!/bin/bash
# Starts the SQL Server stand-in (stubs/SqlServer, see its Program.cs) on top of a private PostgreSQL 15.
#   stubs/start-sqlserver.sh [PORT] [DATADIR]   start PostgreSQL + stand-in on 127.0.0.1:PORT (default 14330)
#   stubs/start-sqlserver.sh stop [DATADIR]     stop both
# PostgreSQL runs as the postgres user (it refuses root), listens on loopback only, on port PORT+1 (or $PGPORT).
set -e
HERE="$(cd "$(dirname "$0")" && pwd)"
PGBIN=${PGBIN:-/usr/lib/postgresql/15/bin}
if [ "$1" = "stop" ]; then
  DATA=${2:-/tmp/fenleren-pg}
  [ -f "$DATA/standin.pid" ] && kill "$(cat "$DATA/standin.pid")" 2>/dev/null || true
  rm -f "$DATA/standin.pid"
  if [ -d "$DATA/pgdata" ]; then
    if [ "$(id -u)" = 0 ]; then su postgres -s /bin/sh -c "$PGBIN/pg_ctl -D '$DATA/pgdata' -m fast stop" || true
    else "$PGBIN/pg_ctl" -D "$DATA/pgdata" -m fast stop || true; fi
  fi
  exit 0
fi
PORT=${1:-14330}
DATA=${2:-/tmp/fenleren-pg}
PGPORT=${PGPORT:-$((PORT+1))}
asuser() { if [ "$(id -u)" = 0 ]; then su postgres -s /bin/sh -c "$1"; else sh -c "$1"; fi; }
mkdir -p "$DATA"
[ "$(id -u)" = 0 ] && chown postgres "$DATA"
if [ ! -f "$DATA/pgdata/PG_VERSION" ]; then
  asuser "$PGBIN/initdb -D '$DATA/pgdata' -U postgres -A trust -E UTF8 --locale=C.UTF-8 >'$DATA/initdb.log'"
fi
if ! asuser "$PGBIN/pg_ctl -D '$DATA/pgdata' status" >/dev/null 2>&1; then
  asuser "$PGBIN/pg_ctl -D '$DATA/pgdata' -l '$DATA/pg.log' -w -o \"-c listen_addresses=127.0.0.1 -p $PGPORT -k '$DATA' -c max_connections=200\" start" >/dev/null
fi
# Build the stand-in if needed
DLL="$HERE/SqlServer/bin/Release/net10.0/SqlServerStandIn.dll"
if [ ! -f "$DLL" ] || [ -n "$(find "$HERE/SqlServer" -name '*.cs' -newer "$DLL" -not -path '*/obj/*')" ]; then
  dotnet build -c Release "$HERE/SqlServer/SqlServer.csproj" -nologo -v q >"$DATA/build.log" 2>&1 || { cat "$DATA/build.log"; exit 1; }
fi
[ -f "$DATA/standin.pid" ] && kill "$(cat "$DATA/standin.pid")" 2>/dev/null && sleep 0.5 || true
nohup dotnet "$DLL" --port "$PORT" --pg "Host=127.0.0.1;Port=$PGPORT;Username=postgres" >"$DATA/standin.log" 2>&1 &
echo $! >"$DATA/standin.pid"
for i in $(seq 1 100); do
  if (exec 3<>/dev/tcp/127.0.0.1/$PORT) 2>/dev/null; then echo "SQL Server stand-in on 127.0.0.1,$PORT (PostgreSQL on $PGPORT)"; exit 0; fi
  sleep 0.2
done
echo "stand-in did not start; see $DATA/standin.log" >&2; cat "$DATA/standin.log" >&2; exit 1
