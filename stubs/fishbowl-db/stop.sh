#!/usr/bin/env bash
# Stand-in for the Fishbowl inventory server's MySQL database, made up for this project.
# Stops the private MariaDB instance that start.sh started for ${FISHBOWL_DB_DIR:-/tmp/ralbetix-fishbowl-db}.
# It only ever signals the pid from that directory's pid file, and only if that process is a
# server on that data directory. Running it when nothing runs is fine. The data directory is
# kept (start.sh reloads the database anyway); delete it by hand to start from scratch.
set -euo pipefail

DIR="${FISHBOWL_DB_DIR:-/tmp/ralbetix-fishbowl-db}"
if [ ! -d "$DIR" ]; then
    echo "Fishbowl stand-in DB: not running (no $DIR)"
    exit 0
fi
DIR="$(cd "$DIR" && pwd)"
SOCK="$DIR/mysqld.sock"
PIDFILE="$DIR/mysqld.pid"
MARIADB_ADMIN="${MARIADB_ADMIN:-$(command -v mariadb-admin || command -v mysqladmin || true)}"

pid=""
if [ -f "$PIDFILE" ]; then pid="$(tr -dc '0-9' <"$PIDFILE" 2>/dev/null || true)"; fi
if [ -z "$pid" ] || [ ! -r "/proc/$pid/cmdline" ] \
   || ! tr '\0' '\n' <"/proc/$pid/cmdline" | grep -qx -- "--datadir=$DIR"; then
    rm -f "$PIDFILE" "$SOCK" "$SOCK.lock"
    echo "Fishbowl stand-in DB: not running ($DIR)"
    exit 0
fi

# Clean shutdown through the socket first; a TERM to that one pid otherwise.
if [ -n "$MARIADB_ADMIN" ]; then
    "$MARIADB_ADMIN" --no-defaults --protocol=SOCKET --socket="$SOCK" -uroot shutdown >/dev/null 2>&1 || kill -TERM "$pid" 2>/dev/null || true
else
    kill -TERM "$pid" 2>/dev/null || true
fi

for _ in $(seq 1 300); do
    kill -0 "$pid" 2>/dev/null || break
    sleep 0.2
done
if kill -0 "$pid" 2>/dev/null; then
    echo "stop.sh: mariadbd pid $pid did not stop within 60 s" >&2
    exit 1
fi
rm -f "$PIDFILE" "$SOCK" "$SOCK.lock"
echo "Fishbowl stand-in DB: stopped (pid $pid, $DIR)"
