#!/bin/sh
# Stand-in for the race-data server: points race-data.example at this machine and serves the
# folder stubs/race-data over HTTP on port 80 with Python's plain static file server, in the
# background, in place of one that an earlier start left running.
dir=$(cd "$(dirname "$0")" && pwd)/race-data
grep -q ' race-data.example$' /etc/hosts || echo '127.0.0.1 race-data.example' >> /etc/hosts
mkdir -p "$dir/balloon/race"
pkill -f "http.server 80 --bind 127.0.0.1" && sleep 1
nohup python3 -m http.server 80 --bind 127.0.0.1 --directory "$dir" > /dev/null 2>&1 &
sleep 1
