#!/usr/bin/env bash
# Stops what stubs/start.sh started.
here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
STUBS_DIR="${STUBS_DIR:-/tmp/ralbetix-stubs}"
for pid in "$STUBS_DIR"/*.pid; do
  [ -f "$pid" ] && kill "$(cat "$pid")" 2>/dev/null; rm -f "$pid"
done
"$here/fishbowl-db/stop.sh" >/dev/null
"$here/fishbowl-fdb/stop.sh" >/dev/null
