#!/usr/bin/env bash
# Stops the stand-in servers that start-servers.sh started over DATA_FOLDER, by their process ids.
# Usage: stop-servers.sh DATA_FOLDER
run=$1/run
for f in "$run/nginx.pid" "$run/fastcgi.pid"; do
  [ -f "$f" ] && kill "$(cat "$f")" 2>/dev/null
  rm -f "$f"
done
exit 0
