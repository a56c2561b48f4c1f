#!/usr/bin/env bash
# Starts the stand-ins on loopback: the Fishbowl database (MariaDB, a fresh copy from its seed),
# its Firebird counterpart (127.0.0.1:3050, database file $FISHBOWL_FDB), the Fishbowl API
# stand-in and the web-service stand-in. Build first (dotnet build RalbeTix.sln).
# Logs and pid files go to $STUBS_DIR; stubs/stop.sh stops them all.
set -euo pipefail
here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
export STUBS_DIR="${STUBS_DIR:-/tmp/ralbetix-stubs}"
export FISHBOWL_DB_PORT="${FISHBOWL_DB_PORT:-33061}" FISHBOWL_API_PORT="${FISHBOWL_API_PORT:-28192}" WS_PORT="${WS_PORT:-8077}"
export FISHBOWL_DB="Server=127.0.0.1;Port=$FISHBOWL_DB_PORT;Database=fishbowl;Uid=gone;Pwd=fishbowl"
export FISHBOWL_FDB="${FISHBOWL_FDB:-/tmp/ralbetix-fishbowl-fdb/fishbowl.fdb}"
mkdir -p "$STUBS_DIR"

"$here/fishbowl-db/start.sh"
"$here/fishbowl-fdb/start.sh"

start() { # start NAME PORT COMMAND...
  local name=$1 port=$2; shift 2
  if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
    "$@" > "$STUBS_DIR/$name.log" 2>&1 &
    echo $! > "$STUBS_DIR/$name.pid"
    for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.2; done
  fi
  echo "$name on 127.0.0.1:$port (log $STUBS_DIR/$name.log)"
}
start fishbowl-api "$FISHBOWL_API_PORT" mono "$here/FishbowlServer/bin/Debug/net48/FishbowlServer.exe" --port "$FISHBOWL_API_PORT"
start web-service "$WS_PORT" mono "$here/WebService/bin/Debug/net48/WebService.exe" --port "$WS_PORT"
