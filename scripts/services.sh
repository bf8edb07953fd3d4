#!/usr/bin/env bash
# Starts or stops what the program needs on this machine: MariaDB (its own data folder, 127.0.0.1 only),
# the SQL Server stand-in (stubs/SqlServer) and an FTP server (python3-pyftpdlib).
#   bash scripts/services.sh start | stop
# Settings: BRIMELIA_RUN (run folder), ports 3316 (MariaDB), 14330 (SQL Server stand-in), 2121 (FTP),
# the database login BRIMELIA_USER / BRIMELIA_PASSWORD (hr / hr1234).
set -eu
top=$(cd "$(dirname "$0")/.." && pwd)
RUN=${BRIMELIA_RUN:-/tmp/brimelia-run}
USER_NAME=${BRIMELIA_USER:-hr}
USER_PASS=${BRIMELIA_PASSWORD:-hr1234}
DB_PORT=3316; TDS_PORT=14330; FTP_PORT=2121
sql() { mariadb --no-defaults -S "$RUN/mariadb/sock" -uroot "$@"; }

wait_port() { for _ in $(seq 1 100); do (echo > "/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0; sleep 0.2; done; echo "port $1 did not open" >&2; return 1; }

start() {
  mkdir -p "$RUN/ftp/httpdocs/CS_XML/PAYROLL"
  if [ ! -d "$RUN/mariadb/mysql" ]; then
    mkdir -p "$RUN/mariadb"
    mariadb-install-db --no-defaults --datadir="$RUN/mariadb" --auth-root-authentication-method=socket --user=root >/dev/null
    fresh=1
  fi
  mariadbd --no-defaults --datadir="$RUN/mariadb" --socket="$RUN/mariadb/sock" --port=$DB_PORT --bind-address=127.0.0.1 \
    --pid-file="$RUN/mariadb.pid" --sql-mode=MSSQL --character-set-server=utf8mb4 --collation-server=utf8mb4_unicode_ci \
    --user=root --log-error="$RUN/mariadb.log" >/dev/null 2>&1 &
  wait_port $DB_PORT
  if [ "${fresh:-0}" = 1 ]; then
    sql < "$top/db/schema.sql"
    for f in "$top"/db/*.sql; do [ "$f" = "$top/db/schema.sql" ] || sql BRIMELIA < "$f"; done
    for f in "$top"/stubs/Payroll/*.sql; do sql < "$f"; done
    for h in localhost 127.0.0.1; do
      sql -e "CREATE USER '$USER_NAME'@'$h' IDENTIFIED BY '$USER_PASS';
              GRANT ALL ON BRIMELIA.* TO '$USER_NAME'@'$h'; GRANT ALL ON CS_PAYROLL_EVDANO.* TO '$USER_NAME'@'$h';"
    done
  fi
  MONO_IOMAP=all mono "$top/stubs/SqlServer/bin/Debug/net48/SqlServer.exe" $TDS_PORT $DB_PORT > "$RUN/sqlserver.log" 2>&1 &
  echo $! > "$RUN/sqlserver.pid"
  /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p $FTP_PORT -u brimelia -P brimelia -d "$RUN/ftp" -w > "$RUN/ftp.log" 2>&1 &
  echo $! > "$RUN/ftp.pid"
  wait_port $TDS_PORT; wait_port $FTP_PORT
  echo "services up: MariaDB 127.0.0.1:$DB_PORT, SQL Server stand-in 127.0.0.1:$TDS_PORT, FTP 127.0.0.1:$FTP_PORT (run folder $RUN)"
}

stop() {
  for p in sqlserver ftp mariadb; do
    [ -f "$RUN/$p.pid" ] && kill "$(cat "$RUN/$p.pid")" 2>/dev/null || true
    rm -f "$RUN/$p.pid"
  done
  for _ in $(seq 1 50); do pgrep -f "datadir=$RUN/mariadb" >/dev/null || break; sleep 0.2; done
}

case "${1:-}" in
  start) start ;;
  stop) stop ;;
  reset) stop; rm -rf "$RUN" ;;
  *) echo "usage: $0 start|stop|reset" >&2; exit 2 ;;
esac
