#!/bin/bash
# Starts the shared FenneRel database: MariaDB on 127.0.0.1:${FENNEREL_DB_PORT:-3316}, with its own
# data folder, socket and pid file in ${FENNEREL_DB_DIR:-$HOME/.fennerel-db}; creates the user
# fennerel/fennerel and loads db/bd_fennerel.sql and db/bd_fennerel_import.sql (the import's source).
# Does nothing but load the schemas if it already runs.
set -e
DIR="${FENNEREL_DB_DIR:-$HOME/.fennerel-db}"
PORT="${FENNEREL_DB_PORT:-3316}"
HERE="$(cd "$(dirname "$0")" && pwd)"
SOCK="$DIR/mysqld.sock"
client() { mariadb --protocol=socket --socket="$SOCK" -uroot "$@"; }

if ! client -e 'SELECT 1' >/dev/null 2>&1; then
  mkdir -p "$DIR"
  if [ ! -d "$DIR/data/mysql" ]; then
    mariadb-install-db --user=root --datadir="$DIR/data" --auth-root-authentication-method=socket >"$DIR/install.log" 2>&1
  fi
  mariadbd --no-defaults --user=root --datadir="$DIR/data" --socket="$SOCK" --pid-file="$DIR/mysqld.pid" \
    --bind-address=127.0.0.1 --port="$PORT" --log-error="$DIR/error.log" >/dev/null 2>&1 &
  for i in $(seq 1 60); do
    client -e 'SELECT 1' >/dev/null 2>&1 && break
    sleep 0.5
  done
  client -e 'SELECT 1' >/dev/null || { echo "MariaDB did not start: see $DIR/error.log" >&2; exit 1; }
fi

client < "$HERE/bd_fennerel.sql"
client < "$HERE/bd_fennerel_import.sql"
client -e "CREATE USER IF NOT EXISTS 'fennerel'@'127.0.0.1' IDENTIFIED BY 'fennerel';
           CREATE USER IF NOT EXISTS 'fennerel'@'localhost' IDENTIFIED BY 'fennerel';
           GRANT ALL PRIVILEGES ON bd_fennerel.* TO 'fennerel'@'127.0.0.1';
           GRANT ALL PRIVILEGES ON bd_fennerel.* TO 'fennerel'@'localhost';
           GRANT ALL PRIVILEGES ON bd_fennerel_import.* TO 'fennerel'@'127.0.0.1';
           GRANT ALL PRIVILEGES ON bd_fennerel_import.* TO 'fennerel'@'localhost';"
echo "MariaDB on 127.0.0.1:$PORT ($DIR)"
