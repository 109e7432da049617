#!/usr/bin/env bash
# Runs one sync of the example: copies stubs/example into a data folder (DATA_FOLDER, or a new
# temporary one), starts the stand-in servers over it, runs the data-sync host console once with
# the example's settings, and stops the servers. The servers' files stay in the data folder.
# Usage: stubs/run-example.sh [DATA_FOLDER]
set -u
here=$(cd "$(dirname "$0")" && pwd)
data=${1:-$(mktemp -d)}
mkdir -p "$data" && cp "$here"/example/* "$data"/
"$here/start-servers.sh" "$data" 8080 || exit 1
MONO_IOMAP=all mono "$here/DataSyncHost/bin/Debug/net48/DataSyncHost.exe" "$data/datasync.conf"
rc=$?
"$here/stop-servers.sh" "$data"
echo "The servers' state after the run: $data/spira.xml and $data/mantis.xml"
exit $rc
