#!/usr/bin/env bash
# Stand-in for the Fishbowl inventory server's Firebird database, made up for this project.
# Stops the private Firebird server that start.sh started for ${FISHBOWL_FDB_DIR:-/tmp/ralbetix-fishbowl-fdb}.
# It only signals the pid from that directory's pid file, and only if that process is
# /usr/sbin/firebird running with that root directory. Running it when nothing runs is fine.
set -euo pipefail

DIR="${FISHBOWL_FDB_DIR:-/tmp/ralbetix-fishbowl-fdb}"
PIDFILE="$DIR/firebird.pid"
[ -d "$DIR" ] && DIR="$(cd "$DIR" && pwd)"

pid=""
if [ -f "$PIDFILE" ]; then pid="$(tr -dc '0-9' <"$PIDFILE" 2>/dev/null || true)"; fi
if [ -z "$pid" ] || [ "$(readlink "/proc/$pid/exe" 2>/dev/null)" != /usr/sbin/firebird ] \
   || ! tr '\0' '\n' <"/proc/$pid/environ" 2>/dev/null | grep -qx -- "FIREBIRD=$DIR"; then
    rm -f "$PIDFILE"
    echo "Fishbowl stand-in Firebird DB: not running ($DIR)"
    exit 0
fi

kill -TERM "$pid" 2>/dev/null || true
for _ in $(seq 1 150); do
    kill -0 "$pid" 2>/dev/null || break
    sleep 0.2
done
if kill -0 "$pid" 2>/dev/null; then
    echo "stop.sh: firebird pid $pid did not stop within 30 s" >&2
    exit 1
fi
rm -f "$PIDFILE"
echo "Fishbowl stand-in Firebird DB: stopped (pid $pid, $DIR)"
