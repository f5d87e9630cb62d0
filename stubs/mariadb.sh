#!/bin/bash
# Stand-in for the clinic MySQL server and the SMS center MySQL server (not available here):
# starts Debian's MariaDB on 127.0.0.1:3108 in <repo>/run/mariadb, loads db/*.sql the first time,
# and sets up the account the module logs in with.
# Usage: stubs/mariadb.sh [start|stop]
set -e
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/run/mariadb"
DATA="$RUN/data"
SOCK="$RUN/mysqld.sock"
PIDF="$RUN/mysqld.pid"
LOG="$RUN/mysqld.log"
PORT=3108
DB_PASSWORD="${DB_PASSWORD:-gardebex}"
# The password example/App.config gives the clinic login and the SMS center login
# (setting SmsCenterPassword, read by Server2Con).
SRC_PW1='YOUR_DB_PASSWORD'

OPTS=(--no-defaults --datadir="$DATA" --socket="$SOCK" --user=root
      --lower-case-table-names=1 --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci)
SQL=(mariadb --no-defaults --socket="$SOCK" -uroot --default-character-set=utf8mb4)

running() { mariadb-admin --no-defaults --socket="$SOCK" -uroot ping >/dev/null 2>&1; }

if [ "${1:-start}" = "stop" ]; then
    if running; then
        mariadb-admin --no-defaults --socket="$SOCK" -uroot shutdown
        echo "mariadb stopped"
    else
        echo "mariadb not running"
    fi
    exit 0
fi

if running; then
    echo "mariadb already running on 127.0.0.1:$PORT (socket $SOCK)"
    exit 0
fi

mkdir -p "$RUN"
if [ ! -d "$DATA/mysql" ]; then
    mariadb-install-db "${OPTS[@]}" --auth-root-authentication-method=socket \
        --skip-test-db >"$RUN/install.log" 2>&1 || { cat "$RUN/install.log"; exit 1; }
fi

nohup mariadbd "${OPTS[@]}" --port=$PORT --bind-address=127.0.0.1 --skip-name-resolve \
    --pid-file="$PIDF" --log-error="$LOG" --sql-mode='' --max-connections=200 \
    >/dev/null 2>&1 &

for i in $(seq 1 60); do
    running && break
    sleep 0.5
done
running || { echo "mariadb did not start; see $LOG"; tail -20 "$LOG"; exit 1; }

if [ -z "$("${SQL[@]}" -N -e "SHOW DATABASES LIKE 'clinic'")" ]; then
    "${SQL[@]}" < "$ROOT/db/schema.sql"
    "${SQL[@]}" < "$ROOT/db/sample.sql"
    echo "loaded db/schema.sql and db/sample.sql"
fi
# The current month's tables and today's visits/bookings (idempotent, every start).
"${SQL[@]}" < "$ROOT/db/today.sql"

# One account for the clinic login and the SMS center login: it accepts that password and
# DB_PASSWORD.
AUTH="mysql_native_password USING PASSWORD('$SRC_PW1')"
if [ "$DB_PASSWORD" != "$SRC_PW1" ]; then
    AUTH="$AUTH OR mysql_native_password USING PASSWORD('${DB_PASSWORD//\'/\'\'}')"
fi
"${SQL[@]}" -e "CREATE USER IF NOT EXISTS 'root'@'127.0.0.1';
ALTER USER 'root'@'127.0.0.1' IDENTIFIED VIA $AUTH;
GRANT ALL PRIVILEGES ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION;
FLUSH PRIVILEGES;"

echo "mariadb running on 127.0.0.1:$PORT (socket $SOCK, data $DATA)"
echo "account 'root'@'127.0.0.1' accepts: '$SRC_PW1' (example/App.config's) and DB_PASSWORD='$DB_PASSWORD'."
echo "databases: clinic (WSREC.DBDir), jinryo01, han01, test, cpm"
