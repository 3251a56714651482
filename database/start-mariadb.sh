#!/bin/bash
# Starts MariaDB on 127.0.0.1:3306 if it is not running, creates the application's login
# wialx/wialx, and loads database/*.sql in name order when ZalleTiaData does not exist yet.
# --reload drops the project's databases (and the user databases recorded in WIALXSystem)
# and loads the files again. Run as root; admin work uses root's unix-socket login.
set -e
export LC_ALL=C

DIR="$(cd "$(dirname "$0")" && pwd)"
RELOAD=0
[ "$1" = "--reload" ] && RELOAD=1

ROOTSQL=(mysql --protocol=socket -uroot)

if ! mysqladmin --protocol=socket -uroot ping >/dev/null 2>&1; then
    mkdir -p /run/mysqld
    chown mysql:mysql /run/mysqld
    if [ ! -d /var/lib/mysql/mysql ]; then
        mysql_install_db --user=mysql --datadir=/var/lib/mysql >/dev/null
    fi
    nohup mysqld_safe --user=mysql --bind-address=127.0.0.1 --port=3306 >/dev/null 2>&1 &
    for _ in $(seq 60); do
        mysqladmin --protocol=socket -uroot ping >/dev/null 2>&1 && break
        sleep 1
    done
    mysqladmin --protocol=socket -uroot ping >/dev/null || { echo "MariaDB did not start" >&2; exit 1; }
fi

"${ROOTSQL[@]}" <<'SQL'
CREATE USER IF NOT EXISTS 'wialx'@'localhost' IDENTIFIED BY 'wialx';
CREATE USER IF NOT EXISTS 'wialx'@'127.0.0.1' IDENTIFIED BY 'wialx';
CREATE USER IF NOT EXISTS 'wialx'@'%' IDENTIFIED BY 'wialx';
GRANT ALL PRIVILEGES ON *.* TO 'wialx'@'localhost' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO 'wialx'@'127.0.0.1' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO 'wialx'@'%' WITH GRANT OPTION;
FLUSH PRIVILEGES;
SQL

exists() {
    [ -n "$("${ROOTSQL[@]}" -N -e "SHOW DATABASES LIKE '$1'")" ]
}

if [ $RELOAD = 1 ]; then
    dbs="ZalleTiaData WIALXSystem WIAData WIATempData LXData LXTempData"
    if exists WIALXSystem; then
        dbs="$dbs $("${ROOTSQL[@]}" -N -e "SELECT DBName, TempDBName FROM WIALXSystem.DBNames" | tr '\t\n' '  ')"
    fi
    for db in $dbs; do
        "${ROOTSQL[@]}" -e "DROP DATABASE IF EXISTS \`$db\`"
    done
fi

if ! exists ZalleTiaData; then
    for f in "$DIR"/*.sql; do
        echo "loading $(basename "$f")"
        "${ROOTSQL[@]}" < "$f"
    done
fi
