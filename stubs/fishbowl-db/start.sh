#!/usr/bin/env bash
# Stand-in for the Fishbowl inventory server's MySQL database, made up for this project.
# It is not Fishbowl's schema or software: just enough tables, columns and rows for the
# SQL that RalbeTix sends (and for the Fishbowl API stand-in) to run on MariaDB.
#
# Starts a PRIVATE MariaDB instance (never the system service), then loads a fresh copy of
# the database from schema.sql and seed.sql on every run.
#
#   FISHBOWL_DB_DIR       data directory, also holds socket, pid file and log
#                         (default /tmp/ralbetix-fishbowl-db)
#   FISHBOWL_DB_PORT      TCP port on 127.0.0.1 (default 33061)
#   FISHBOWL_DB_NAME      database name (default fishbowl)
#   FISHBOWL_DB_USER      application user (default gone)
#   FISHBOWL_DB_PASSWORD  its password (default fishbowl)
#   MARIADBD, MARIADB, MARIADB_INSTALL_DB   override the binaries if needed
#
# Idempotent: if the instance of this data directory already answers, it is reused and only
# the database and the user are reloaded. Stop it with stop.sh.
set -euo pipefail

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
DIR="${FISHBOWL_DB_DIR:-/tmp/ralbetix-fishbowl-db}"
PORT="${FISHBOWL_DB_PORT:-33061}"
DB_NAME="${FISHBOWL_DB_NAME:-fishbowl}"
DB_USER="${FISHBOWL_DB_USER:-gone}"
DB_PASSWORD="${FISHBOWL_DB_PASSWORD:-fishbowl}"

find_bin() { # find_bin NAME FALLBACK...
    local name
    for name in "$@"; do
        if [ -x "$name" ]; then echo "$name"; return 0; fi
        if command -v "$name" >/dev/null 2>&1; then command -v "$name"; return 0; fi
    done
    return 1
}
MARIADBD="${MARIADBD:-$(find_bin /usr/sbin/mariadbd mariadbd /usr/sbin/mysqld mysqld || true)}"
MARIADB="${MARIADB:-$(find_bin /usr/bin/mariadb mariadb mysql || true)}"
MARIADB_INSTALL_DB="${MARIADB_INSTALL_DB:-$(find_bin /usr/bin/mariadb-install-db mariadb-install-db mysql_install_db || true)}"
for b in MARIADBD MARIADB MARIADB_INSTALL_DB; do
    if [ -z "${!b}" ] || [ ! -x "${!b}" ]; then
        echo "start.sh: cannot find $b (is mariadb-server installed?)" >&2
        exit 1
    fi
done

case "$PORT" in ''|*[!0-9]*) echo "start.sh: FISHBOWL_DB_PORT must be a number, got '$PORT'" >&2; exit 1 ;; esac

mkdir -p "$DIR"
DIR="$(cd "$DIR" && pwd)"
SOCK="$DIR/mysqld.sock"
PIDFILE="$DIR/mysqld.pid"
LOG="$DIR/mysqld.log"
if [ "${#SOCK}" -gt 100 ]; then
    echo "start.sh: socket path too long for a Unix socket: $SOCK (use a shorter FISHBOWL_DB_DIR)" >&2
    exit 1
fi

USER_OPT=()
if [ "$(id -u)" -eq 0 ]; then USER_OPT=(--user=root); fi

root_sql() { "$MARIADB" --no-defaults --protocol=SOCKET --socket="$SOCK" -uroot --default-character-set=utf8mb4 "$@"; }

# pid of our server if it is alive and really is mariadbd on this data directory, else "".
our_pid() {
    local pid
    [ -f "$PIDFILE" ] || return 0
    pid="$(tr -dc '0-9' <"$PIDFILE" 2>/dev/null || true)"
    [ -n "$pid" ] || return 0
    [ -r "/proc/$pid/cmdline" ] || return 0
    if tr '\0' '\n' <"/proc/$pid/cmdline" | grep -qx -- "--datadir=$DIR"; then echo "$pid"; fi
}

port_busy() { (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; }

answers() { root_sql -N -e 'SELECT 1' >/dev/null 2>&1; }

PID="$(our_pid)"
if [ -n "$PID" ] && answers; then
    RUNNING_PORT="$(root_sql -N -e 'SELECT @@port')"
    if [ "$RUNNING_PORT" != "$PORT" ]; then
        echo "start.sh: the instance of $DIR (pid $PID) listens on port $RUNNING_PORT, not $PORT; run stop.sh first" >&2
        exit 1
    fi
else
    if [ -n "$PID" ]; then
        echo "start.sh: mariadbd pid $PID of $DIR is alive but does not answer; see $LOG, or run stop.sh" >&2
        exit 1
    fi
    # Stale files from a server that is gone.
    rm -f "$PIDFILE" "$SOCK" "$SOCK.lock"
    if port_busy; then
        echo "start.sh: port $PORT on 127.0.0.1 is already in use by something else" >&2
        exit 1
    fi

    if [ ! -d "$DIR/mysql" ]; then
        echo "start.sh: initialising $DIR" >&2
        if ! "$MARIADB_INSTALL_DB" --no-defaults "${USER_OPT[@]}" --datadir="$DIR" \
                --auth-root-authentication-method=normal --skip-test-db \
                --skip-name-resolve \
                --lower-case-table-names=1 \
                --character-set-server=utf8mb4 --collation-server=utf8mb4_unicode_ci \
                >"$DIR/install-db.log" 2>&1; then
            echo "start.sh: mariadb-install-db failed, see $DIR/install-db.log" >&2
            tail -n 20 "$DIR/install-db.log" >&2 || true
            exit 1
        fi
    fi

    # setsid + nohup: the server keeps running after this script and its terminal end.
    setsid nohup "$MARIADBD" --no-defaults "${USER_OPT[@]}" \
        --datadir="$DIR" \
        --socket="$SOCK" \
        --pid-file="$PIDFILE" \
        --log-error="$LOG" \
        --port="$PORT" \
        --bind-address=127.0.0.1 \
        --skip-name-resolve \
        --lower-case-table-names=1 \
        --character-set-server=utf8mb4 \
        --collation-server=utf8mb4_unicode_ci \
        --innodb-buffer-pool-size=64M \
        --max-connections=200 \
        </dev/null >>"$LOG" 2>&1 &
    SERVER_PID=$!

    for _ in $(seq 1 300); do
        if answers; then break; fi
        if ! kill -0 "$SERVER_PID" 2>/dev/null; then
            echo "start.sh: mariadbd exited during start-up; last lines of $LOG:" >&2
            tail -n 30 "$LOG" >&2 || true
            exit 1
        fi
        sleep 0.2
    done
    if ! answers; then
        echo "start.sh: mariadbd (pid $SERVER_PID) did not answer within 60 s; see $LOG" >&2
        exit 1
    fi
fi

# SQL string literal / identifier quoting for the configurable names.
sql_str() { local s=${1//\\/\\\\}; s=${s//\'/\'\'}; printf "'%s'" "$s"; }
sql_id() { local s=${1//\`/\`\`}; printf '`%s`' "$s"; }
Q_DB="$(sql_id "$DB_NAME")"
Q_USER="$(sql_str "$DB_USER")"
Q_PW="$(sql_str "$DB_PASSWORD")"

# A fresh copy of the database on every run.
root_sql -e "DROP DATABASE IF EXISTS $Q_DB; CREATE DATABASE $Q_DB CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci;"
root_sql "$DB_NAME" <"$HERE/schema.sql"
root_sql "$DB_NAME" <"$HERE/seed.sql"

USER_SQL=""
for h in localhost 127.0.0.1 %; do
    QH="$(sql_str "$h")"
    USER_SQL+="CREATE USER IF NOT EXISTS $Q_USER@$QH IDENTIFIED BY $Q_PW;"
    USER_SQL+="ALTER USER $Q_USER@$QH IDENTIFIED BY $Q_PW;"
    USER_SQL+="GRANT ALL PRIVILEGES ON $Q_DB.* TO $Q_USER@$QH;"
done
root_sql -e "$USER_SQL FLUSH PRIVILEGES;"

echo "Fishbowl stand-in DB listening on 127.0.0.1:$PORT (database $DB_NAME, user $DB_USER, socket $SOCK, data $DIR, pid $(tr -dc '0-9' <"$PIDFILE"))"
