#!/usr/bin/env bash
# Starts the project's own MariaDB on 127.0.0.1 and loads db/schema.sql when the databases
# are missing. Usage: db/start-mariadb.sh [DIR] [PORT]
#   DIR  data folder (default /var/tmp/cadastro-db-PORT; kept between starts)
#   PORT TCP port (default $CADASTRO_DB_PORTA or 3317)
# Stop: db/start-mariadb.sh stop [DIR] [PORT]
set -euo pipefail
HERE=$(cd "$(dirname "$0")" && pwd)
PARAR=0
if [ "${1:-}" = stop ]; then PARAR=1; shift; fi
PORT=${2:-${CADASTRO_DB_PORTA:-3317}}
DIR=${1:-/var/tmp/cadastro-db-$PORT}
SOCK="$DIR/mysqld.sock"
if [ $PARAR = 1 ]; then
  mariadb-admin --no-defaults --socket="$SOCK" -uroot shutdown 2>/dev/null || true
  exit 0
fi
if ! mariadb-admin --no-defaults --socket="$SOCK" -uroot ping >/dev/null 2>&1; then
  mkdir -p "$DIR"
  if [ ! -d "$DIR/data/mysql" ]; then
    mkdir -p "$DIR/data"
    mariadb-install-db --no-defaults --datadir="$DIR/data" --user=root \
      --auth-root-authentication-method=normal --skip-test-db > "$DIR/install.log" 2>&1
  fi
  mariadbd --no-defaults --user=root --datadir="$DIR/data" --socket="$SOCK" \
    --pid-file="$DIR/mysqld.pid" --port="$PORT" --bind-address=127.0.0.1 --skip-name-resolve \
    --log-error="$DIR/error.log" --sql-mode=NO_ENGINE_SUBSTITUTION \
    --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
    --innodb-buffer-pool-size=64M > "$DIR/stdout.log" 2>&1 &
  for i in $(seq 1 300); do
    mariadb-admin --no-defaults --socket="$SOCK" -uroot ping >/dev/null 2>&1 && break
    sleep 0.1
  done
fi
SQL="mariadb --no-defaults --default-character-set=utf8mb4 --socket=$SOCK -uroot"
$SQL -e "CREATE USER IF NOT EXISTS 'cadastro'@'127.0.0.1' IDENTIFIED BY 'cadastro';
  CREATE USER IF NOT EXISTS 'cadastro'@'localhost' IDENTIFIED BY 'cadastro';
  GRANT ALL PRIVILEGES ON *.* TO 'cadastro'@'127.0.0.1';
  GRANT ALL PRIVILEGES ON *.* TO 'cadastro'@'localhost';"
if [ -z "$($SQL -N -e "SHOW DATABASES LIKE 'linkcenter'")" ]; then
  $SQL < "$HERE/schema.sql"
fi
echo "MariaDB on 127.0.0.1:$PORT, data in $DIR"
