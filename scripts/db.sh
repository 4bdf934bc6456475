#!/usr/bin/env bash
# The database the code's SqlClient talks to: MariaDB (own data directory under run/, loopback
# only) behind the SQL Server stand-in of stubs/SqlServer on 127.0.0.1:1433.
#   scripts/db.sh start   start MariaDB, load db/ (00_init.sql, then db/*.sql in name order),
#                         build and start the stand-in, wait until 127.0.0.1:$SQL_PORT accepts
#   scripts/db.sh load    reload db/ into the running MariaDB (drops and recreates `dbo`)
#   scripts/db.sh stop    stop the stand-in and MariaDB
# start and stop are idempotent. Needs Debian's mariadb-server and the .NET SDK (`dotnet`).
# DB_PORT (default 3307) is MariaDB's TCP port, run/mariadb.sock its socket; SQL_PORT (1433) the
# stand-in's.
set -euo pipefail
ROOT=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
RUN=$ROOT/run
DATA=$RUN/mariadb
SOCK=$RUN/mariadb.sock
[ ${#SOCK} -le 100 ] || SOCK=/tmp/mariadb-$(echo "$ROOT" | md5sum | cut -c1-8).sock   # socket paths are short
PORT=${DB_PORT:-3307}
SQL_PORT=${SQL_PORT:-1433}
ME=$(id -un)
STANDIN=$ROOT/stubs/SqlServer
DLL=$STANDIN/bin/Release/SqlServerStandIn.dll

sql() { mariadb --no-defaults --socket="$SOCK" --user="$ME" --default-character-set=utf8mb4 "$@"; }
. "$ROOT/scripts/lib.sh"
up() { sql -e 'SELECT 1' >/dev/null 2>&1; }
wait_for() { for _ in $(seq 1 120); do "$@" && return 0; sleep 0.5; done; return 1; }
gone() { ! alive "$1"; }

load() {
  sql < "$ROOT/db/00_init.sql"
  for f in $(cd "$ROOT/db" && LC_ALL=C ls -- *.sql); do
    [ "$f" = 00_init.sql ] && continue
    sql dbo < "$ROOT/db/$f" || { echo "db.sh: db/$f failed to load" >&2; exit 1; }
  done
}

start() {
  mkdir -p "$RUN"
  if ! up; then
    if [ ! -d "$DATA/mysql" ]; then
      mariadb-install-db --no-defaults --datadir="$DATA" --user="$ME" --lower-case-table-names=1 \
        >"$RUN/mariadb-install.log" 2>&1 || { cat "$RUN/mariadb-install.log" >&2; exit 1; }
    fi
    mariadbd --no-defaults --datadir="$DATA" --socket="$SOCK" --port="$PORT" --bind-address=127.0.0.1 \
      --pid-file="$RUN/mariadb.pid" --log-error="$RUN/mariadb.err" --user="$ME" \
      --lower-case-table-names=1 --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
      --skip-name-resolve </dev/null >/dev/null 2>&1 &
    wait_for up || { echo "db.sh: MariaDB did not start" >&2; tail -20 "$RUN/mariadb.err" >&2; exit 1; }
    sql -e "CREATE USER IF NOT EXISTS 'sa'@'localhost' IDENTIFIED BY 'sa';
            CREATE USER IF NOT EXISTS 'sa'@'127.0.0.1' IDENTIFIED BY 'sa';
            GRANT ALL ON *.* TO 'sa'@'localhost', 'sa'@'127.0.0.1';"
    load
  fi
  if [ ! -f "$DLL" ] || [ -n "$(find "$STANDIN" -maxdepth 1 \( -name '*.cs' -o -name '*.csproj' \) -newer "$DLL")" ]; then
    dotnet build "$STANDIN/SqlServerStandIn.csproj" -c Release -nologo >"$RUN/sqlserver-build.log" 2>&1 \
      || { tail -30 "$RUN/sqlserver-build.log" >&2; exit 1; }
  fi
  if ! alive "$RUN/sqlserver.pid"; then
    listening "$SQL_PORT" && { echo "db.sh: 127.0.0.1:$SQL_PORT is held by another process" >&2; exit 1; }
    nohup dotnet "$DLL" "$SQL_PORT" "Server=$SOCK;Protocol=Unix;User ID=sa;Password=sa" \
      </dev/null >>"$RUN/sqlserver.log" 2>&1 &
    echo $! >"$RUN/sqlserver.pid"
  fi
  wait_port "$SQL_PORT" 120 || { echo "db.sh: the stand-in did not start" >&2; tail -20 "$RUN/sqlserver.log" >&2; exit 1; }
  echo "SQL Server stand-in on 127.0.0.1:$SQL_PORT (MariaDB on 127.0.0.1:$PORT, $SOCK)"
}

stop() {
  if alive "$RUN/sqlserver.pid"; then kill "$(cat "$RUN/sqlserver.pid")"; wait_for gone "$RUN/sqlserver.pid" || true; fi
  rm -f "$RUN/sqlserver.pid"
  if alive "$RUN/mariadb.pid"; then
    mariadb-admin --no-defaults --socket="$SOCK" --user="$ME" shutdown 2>/dev/null || kill "$(cat "$RUN/mariadb.pid")"
    wait_for gone "$RUN/mariadb.pid" || true
  fi
}

case "${1:-}" in
  start) start ;;
  stop) stop ;;
  load) load ;;
  *) echo "usage: $0 start|stop|load" >&2; exit 2 ;;
esac
