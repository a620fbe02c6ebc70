#!/bin/sh
# Stand-in for the race-data server: points race-data.example at this machine and serves the
# folder stubs/race-data over HTTP on port 80 with Python's plain static file server, in the
# background, in place of the one that an earlier start left running: that one is ended by its
# process id, kept in stubs/race-data/server.pid.
dir=$(cd "$(dirname "$0")" && pwd)/race-data
grep -q ' race-data.example$' /etc/hosts || echo '127.0.0.1 race-data.example' >> /etc/hosts
mkdir -p "$dir/balloon/race"
[ -f "$dir/server.pid" ] && kill "$(cat "$dir/server.pid")" 2>/dev/null && sleep 1
nohup python3 -m http.server 80 --bind 127.0.0.1 --directory "$dir" > /dev/null 2>&1 &
echo $! > "$dir/server.pid"
sleep 1
