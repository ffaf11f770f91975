#!/usr/bin/env bash
# Stands in for the DVR platform's MySQL server: starts MariaDB on 127.0.0.1:3306 with a data dir of
# its own (made on first use) unless it already runs, then loads newmatrix.sql. "stop" stops it.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
dir=${MYSQL_DIR:-/tmp/magictunning/mysql}
sql=(mariadb --no-defaults -uroot --socket="$dir/mysqld.sock")
if [ "${1:-}" = stop ]; then
  mariadb-admin --no-defaults -uroot --socket="$dir/mysqld.sock" shutdown 2>/dev/null || true; exit 0
fi
if ! "${sql[@]}" -e 'select 1' >/dev/null 2>&1; then
  [ -d "$dir/data/mysql" ] || { mkdir -p "$dir"; mariadb-install-db --no-defaults --user="$(id -un)" \
    --datadir="$dir/data" --auth-root-authentication-method=socket --skip-test-db >"$dir/install.log" 2>&1; }
  setsid mariadbd --no-defaults --user="$(id -un)" --datadir="$dir/data" --socket="$dir/mysqld.sock" \
    --port=3306 --bind-address=127.0.0.1 --pid-file="$dir/mysqld.pid" --log-error="$dir/error.log" \
    </dev/null >/dev/null 2>&1 &
  for _ in $(seq 100); do "${sql[@]}" -e 'select 1' >/dev/null 2>&1 && break; sleep 0.2; done
fi
"${sql[@]}" < "$here/newmatrix.sql"
