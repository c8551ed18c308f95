#!/usr/bin/env bash
# Stand-in for the Oracle server: starts MariaDB on 127.0.0.1 (own data folder and port,
# as root or not), creates the database and its user, and loads src/schema.sql and the
# sample rows of stubs/sample.sql. Run again, it only reloads the tables.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dir=${SYOHN_DB_DIR:-/tmp/syohn_select_db}
port=3307
user=$(id -un)
sql() { mariadb --no-defaults -uroot -S "$dir/mysqld.sock" "$@"; }
if ! sql -e "SELECT 1" >/dev/null 2>&1; then
  if [ ! -d "$dir/mysql" ]; then
    mkdir -p "$dir"
    mariadb-install-db --no-defaults --datadir="$dir" --user="$user" --auth-root-authentication-method=normal >/dev/null
  fi
  setsid mariadbd --no-defaults --datadir="$dir" --port=$port --bind-address=127.0.0.1 \
    --socket="$dir/mysqld.sock" --pid-file="$dir/mysqld.pid" --log-error="$dir/error.log" --user="$user" </dev/null >/dev/null 2>&1 &
  for _ in $(seq 60); do sql -e "SELECT 1" >/dev/null 2>&1 && break; sleep 1; done
fi
sql -e "CREATE DATABASE IF NOT EXISTS SYOHN_SELECT CHARACTER SET utf8mb4;
        CREATE USER IF NOT EXISTS 'syohn'@'127.0.0.1' IDENTIFIED BY 'syohn';
        GRANT ALL ON SYOHN_SELECT.* TO 'syohn'@'127.0.0.1';"
sql SYOHN_SELECT < "$here/../src/schema.sql"
sql SYOHN_SELECT < "$here/sample.sql"
echo "MariaDB ready on 127.0.0.1:$port"
