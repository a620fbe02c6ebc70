#!/bin/bash
# Starts ipatgox in its build folder with what it needs from stubs/: the race-data server with
# today's schedule (and a race file of today unless one is there), the JV-Link agent for as long
# as ipatgox runs, and the ipatgo stand-in at c:\pelrolix\ipatgo under the working directory.
root=$(cd "$(dirname "$0")/.." && pwd)
bin=$root/002_ipatgox/src/bin/Debug/net48
"$root/stubs/race-data-server.sh"
day=$(date +%Y%m%d)
races=$root/stubs/race-data/balloon/race
echo "$day" > "$races/race_schedule.txt"
if [ ! -f "$races/b$day.txt" ]; then
  for course in 東京 中山 阪神; do
    for race in $(seq 1 12); do
      printf '%s,,%s,%02d,%s,,16\n' "$day" "$course" "$race" "$(date -d "10:05 $((race * 30 - 30)) minutes" +%H%M)"
    done
  done > "$races/b$day.txt"
fi
"$root/stubs/layout-ipatgox.sh" "$bin"
"$root/stubs/jvlink-agent.sh" "$bin" & agent=$!
cd "$bin" || exit 1
if [ -n "$DISPLAY" ]; then run=(mono); else run=(xvfb-run -a mono); fi
MONO_IOMAP=all "${run[@]}" ipatgox.exe
kill $agent
