#!/usr/bin/env bash
# Stand-in for the Oracle server: starts MariaDB in sql_mode=ORACLE with its own data folder on
# 127.0.0.1, creates the database and its user and loads db/*.sql in order. A second run finds it
# running and leaves it. Usage: stubs/db-start.sh [port] [data folder]   (NORRONOR_DB_RELOAD=1 reloads db/)
set -eu
root=$(cd "$(dirname "$0")/.." && pwd)
port=${1:-3307}
data=${2:-${TMPDIR:-/tmp}/norronor-db-$port}
db=NORRONOR; user=norronor; pass=norronor
sock="$data/mysqld.sock"
PATH="$PATH:/usr/sbin"
cli() { mariadb --socket="$sock" -u"$(id -un)" --default-character-set=utf8mb4 "$@"; }
if [ -S "$sock" ] && mariadb-admin --socket="$sock" ping >/dev/null 2>&1; then
  [ "${NORRONOR_DB_RELOAD:-0}" = 1 ] || { echo "database already running on port $port"; exit 0; }
else
  fresh=0
  [ -d "$data/mysql" ] || { mkdir -p "$data"; mariadb-install-db --no-defaults --datadir="$data" --user="$(id -un)" --auth-root-authentication-method=socket >/dev/null; fresh=1; }
  mariadbd --no-defaults --datadir="$data" --socket="$sock" --port="$port" --bind-address=127.0.0.1 \
    --user="$(id -un)" --pid-file="$data/mysqld.pid" --log-error="$data/error.log" \
    --sql-mode=ORACLE --character-set-server=utf8mb4 --log-bin-trust-function-creators=1 >/dev/null 2>&1 &
  for _ in $(seq 1 60); do mariadb-admin --socket="$sock" ping >/dev/null 2>&1 && break; sleep 1; done
  mariadb-admin --socket="$sock" ping >/dev/null 2>&1 || { echo "the server did not start, see $data/error.log" >&2; exit 1; }
  [ $fresh = 1 ] || [ "${NORRONOR_DB_RELOAD:-0}" = 1 ] || { echo "database started on port $port"; exit 0; }
fi
cli -e "DROP DATABASE IF EXISTS $db; CREATE DATABASE $db; CREATE USER IF NOT EXISTS '$user'@'%' IDENTIFIED BY '$pass'; CREATE USER IF NOT EXISTS '$user'@'localhost' IDENTIFIED BY '$pass'; GRANT ALL ON $db.* TO '$user'@'%'; GRANT ALL ON $db.* TO '$user'@'localhost'; FLUSH PRIVILEGES;"
for f in "$root"/db/*.sql; do
  [ -e "$f" ] || continue
  cli --database=$db < "$f" || { echo "loading $f failed" >&2; exit 1; }
done
echo "database loaded on port $port"
