#!/usr/bin/env bash
# Stand-in for the Fishbowl inventory server's Firebird database, made up for this project.
# It is not Fishbowl's schema or software: just the tables and rows the SQL of RalbeTix
# reads on a Firebird connection.
#
# Starts a PRIVATE Firebird 3 SuperServer (never the system service) on 127.0.0.1 with its own
# root directory (firebird.conf, databases.conf, security3.fdb, lock files), after loading a fresh
# database from schema.sql and seed.sql. User and password are the ones FishbowlAPI.vb connects
# with; the user owns the database.
#
#   FISHBOWL_FDB_DIR   root directory, also holds the pid file and load.log
#                      (default /tmp/ralbetix-fishbowl-fdb)
#   FISHBOWL_FDB       database file (default $FISHBOWL_FDB_DIR/fishbowl.fdb)
#   FISHBOWL_FDB_PORT  TCP port on 127.0.0.1 (default 3050, the one the program uses)
#
# Running it again restarts the server (it locks the file) with a fresh database. stop.sh stops it.
set -euo pipefail

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
DIR="${FISHBOWL_FDB_DIR:-/tmp/ralbetix-fishbowl-fdb}"
FDB="${FISHBOWL_FDB:-$DIR/fishbowl.fdb}"
PORT="${FISHBOWL_FDB_PORT:-3050}"
FB_USER=DB_USER_PLACEHOLDER FB_PASSWORD=DB_PASSWORD_PLACEHOLDER
PKG="$(ls -d /usr/lib/*/firebird/3.0 2>/dev/null | head -n 1)"
SERVER=/usr/sbin/firebird
ISQL="$(command -v isql-fb || true)"
if [ ! -x "$SERVER" ] || [ -z "$PKG" ] || [ -z "$ISQL" ]; then
    echo "start.sh: needs firebird3.0-server and firebird3.0-utils" >&2; exit 1
fi

"$HERE/stop.sh" >/dev/null
if (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; then
    echo "start.sh: port $PORT on 127.0.0.1 is already in use" >&2; exit 1
fi
mkdir -p "$DIR/lock" "$(dirname "$FDB")"
DIR="$(cd "$DIR" && pwd)"
FDB="$(cd "$(dirname "$FDB")" && pwd)/$(basename "$FDB")"

cat >"$DIR/firebird.conf" <<EOF
ServerMode = Super
RemoteBindAddress = 127.0.0.1
RemoteServicePort = $PORT
AuthServer = Srp256, Srp
UserManager = Srp
WireCrypt = Enabled
SecurityDatabase = $DIR/security3.fdb
UdfAccess = None
EOF
cat >"$DIR/databases.conf" <<EOF
security.db = $DIR/security3.fdb
{
    RemoteAccess = false
}
fishbowl = $FDB
EOF
ln -sfn "$PKG/intl" "$DIR/intl"
ln -sfn "$PKG/firebird.msg" "$DIR/firebird.msg"
export FIREBIRD="$DIR" FIREBIRD_LOCK="$DIR/lock"

# Embedded access (no server, no password needed): a fresh security database holding the user,
# then the database, created by (so owned by) that user.
sql_str() { printf "'%s'" "${1//\'/\'\'}"; }
rm -f "$DIR/security3.fdb" "$FDB"
if ! { printf 'CREATE DATABASE %s;\n' "$(sql_str "$DIR/security3.fdb")"
       printf "CREATE USER %s PASSWORD '%s' USING PLUGIN Srp;\nCOMMIT;\n" "$FB_USER" "$FB_PASSWORD"
     } | "$ISQL" -q -bail -user SYSDBA >"$DIR/load.log" 2>&1 ||
   ! { printf 'CREATE DATABASE %s PAGE_SIZE 8192;\n' "$(sql_str "$FDB")"
       cat "$HERE/schema.sql" "$HERE/seed.sql"
     } | "$ISQL" -q -bail -user "$FB_USER" >>"$DIR/load.log" 2>&1; then
    echo "start.sh: loading the database failed; $DIR/load.log:" >&2
    tail -n 20 "$DIR/load.log" >&2; exit 1
fi

answers() {
    echo 'SELECT 1 FROM RDB$DATABASE;' |
        "$ISQL" -q -user "$FB_USER" -password "$FB_PASSWORD" "127.0.0.1/$PORT:$FDB" >/dev/null 2>&1
}

# setsid + nohup: the server keeps running after this script and its terminal end.
setsid nohup "$SERVER" </dev/null >>"$DIR/firebird.out" 2>&1 &
PID=$!
echo "$PID" >"$DIR/firebird.pid"
for _ in $(seq 1 150); do
    if answers; then break; fi
    if ! kill -0 "$PID" 2>/dev/null; then
        echo "start.sh: firebird exited during start-up; see $DIR/firebird.out" >&2; exit 1
    fi
    sleep 0.2
done
if ! answers; then
    echo "start.sh: firebird (pid $PID) did not answer within 30 s" >&2; exit 1
fi

echo "Fishbowl stand-in Firebird DB listening on 127.0.0.1:$PORT (database $FDB, user $FB_USER, root $DIR, pid $PID)"
