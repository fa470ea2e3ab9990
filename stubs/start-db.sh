#!/usr/bin/env bash
# Stand-in for BookMe's Oracle server: MariaDB in Oracle mode (sql_mode=ORACLE) on 127.0.0.1:3307,
# its data in .db/ (git ignores it). Starts the server when it is not running, creates the user
# bookme (password bookme) and loads db/bookme.sql into the database when it is missing.
# Usage: stubs/start-db.sh [--fresh] [DATABASE]    --fresh: load the schema anew; DATABASE: bookme
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
data=$root/.db
fresh=no
if [ "$1" = --fresh ]; then fresh=yes; shift; fi
name=${1:-bookme}
client="mariadb --no-defaults --socket=$data/mysqld.sock -uroot"

if [ ! -d "$data/mysql" ]; then
    mariadb-install-db --no-defaults --datadir="$data" --user="$(id -un)" \
        --auth-root-authentication-method=normal --skip-test-db > "$root/.db.install.log" 2>&1
fi
if ! $client -e 'SELECT 1' > /dev/null 2>&1; then
    setsid mariadbd --no-defaults --datadir="$data" --socket="$data/mysqld.sock" \
        --pid-file="$data/mysqld.pid" --log-error="$data/error.log" --user="$(id -un)" \
        --bind-address=127.0.0.1 --port=3307 --sql-mode=ORACLE \
        --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci < /dev/null > /dev/null 2>&1 &
    for _ in $(seq 60); do
        $client -e 'SELECT 1' > /dev/null 2>&1 && break
        sleep 0.5
    done
fi
if [ $fresh = yes ]; then $client -e "DROP DATABASE IF EXISTS \`$name\`"; fi
if [ -z "$($client -N -e "SHOW DATABASES LIKE '$name'")" ]; then
    $client -e "CREATE DATABASE \`$name\`;
        CREATE USER IF NOT EXISTS bookme IDENTIFIED BY 'bookme';
        GRANT ALL ON \`$name\`.* TO bookme; GRANT SELECT ON mysql.proc TO bookme;"
    $client "$name" < "$root/db/bookme.sql"
fi
