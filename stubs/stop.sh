#!/bin/bash
# Stops what stubs/start.sh DIR started: each pid in DIR/stubs.pids leads its own process group.
DIR=${1:?usage: stop.sh DIR}
[ -f "$DIR/stubs.pids" ] || exit 0
while read -r pid; do
    [ -n "$pid" ] && kill -TERM -- "-$pid" 2>/dev/null
done <"$DIR/stubs.pids"
rm -f "$DIR/stubs.pids"
exit 0
