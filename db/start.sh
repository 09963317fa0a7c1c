#!/bin/sh
# Starts MariaDB on 127.0.0.1:3306 with a data folder of its own (NORNEMEX_DB_DIR, default
# /tmp/nornemex-db; table names ignore case, as the program's SQL expects), then drops and recreates the three databases, loads db/*.sql in order and
# makes the program's account admin/admin. Run it again to reload: a running server is reused.
set -e

DIR=${NORNEMEX_DB_DIR:-/tmp/nornemex-db}
PORT=${NORNEMEX_DB_PORT:-3306}
HERE=$(cd "$(dirname "$0")" && pwd)
OSUSER=$(id -un)
SOCK="$DIR/sock"
SQL="mariadb --socket=$SOCK --user=$OSUSER"

mkdir -p "$DIR"
if [ ! -d "$DIR/data/mysql" ]; then
    mariadb-install-db --user="$OSUSER" --datadir="$DIR/data" --auth-root-authentication-method=socket --lower-case-table-names=1 > "$DIR/install.log" 2>&1
fi

if ! mariadb-admin --socket="$SOCK" --user="$OSUSER" ping > /dev/null 2>&1; then
    mariadbd --no-defaults --user="$OSUSER" --datadir="$DIR/data" --socket="$SOCK" \
        --pid-file="$DIR/mariadbd.pid" --log-error="$DIR/error.log" \
        --port="$PORT" --bind-address=127.0.0.1 --old-mode=NO_NULL_COLLATION_IDS --lower-case-table-names=1 \
        --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci > /dev/null 2>&1 &
    PID=$!
    i=0
    until mariadb-admin --socket="$SOCK" --user="$OSUSER" ping > /dev/null 2>&1; do
        i=$((i + 1))
        if [ "$i" -gt 60 ] || ! kill -0 "$PID" 2> /dev/null; then
            # e.g. another server (the system's mariadb service) already holds the port
            echo "MariaDB did not start; see $DIR/error.log" >&2
            tail -n 5 "$DIR/error.log" >&2
            exit 1
        fi
        sleep 1
    done
fi

for db in nornemex personalia gl; do
    $SQL -e "DROP DATABASE IF EXISTS \`$db\`; CREATE DATABASE \`$db\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;"
done

for f in "$HERE"/*.sql; do
    $SQL < "$f"
done

# The program's users are MariaDB accounts; anonymous accounts would shadow them on 127.0.0.1.
# admin connects to "mysql" to change its own password, and sets other users' (FrmUser: SET PASSWORD FOR).
$SQL <<EOF
DROP USER IF EXISTS ''@'localhost';
DROP USER IF EXISTS ''@'$(hostname)';
DROP USER IF EXISTS 'admin'@'%';
CREATE USER 'admin'@'%' IDENTIFIED BY 'admin';
-- The three databases.
GRANT ALL ON \`nornemex%\`.* TO 'admin'@'%' WITH GRANT OPTION;
GRANT ALL ON \`personalia\`.* TO 'admin'@'%' WITH GRANT OPTION;
GRANT ALL ON \`gl\`.* TO 'admin'@'%' WITH GRANT OPTION;
GRANT SELECT, UPDATE ON \`mysql\`.* TO 'admin'@'%' WITH GRANT OPTION;
-- The month closing's archives, the branch and yyyyMM (01202612): it drops, makes and fills them.
GRANT ALL ON \`%20____\`.* TO 'admin'@'%';
GRANT CREATE USER ON *.* TO 'admin'@'%';
FLUSH PRIVILEGES;
EOF

echo "MariaDB on 127.0.0.1:$PORT (data $DIR), databases nornemex, personalia, gl loaded"
