#!/bin/bash
# Starts the stand-ins for the program, with their serial ends linked as ptys in DIR:
#   stubs/start.sh DIR     (build first: dotnet build stubs/Stubs.vbproj, gcc ... libmodemlines.so)
# then run the program in DIR with LD_PRELOAD=.../stubs/libmodemlines.so; stop with stubs/stop.sh DIR.
# Every process is started in its own process group, listed in DIR/stubs.pids.
set -e
DIR=$(mkdir -p "${1:?usage: start.sh DIR}" && cd "$1" && pwd)
STUBS=$(cd "$(dirname "$0")" && pwd)
EXE=$STUBS/bin/Debug/net48/Stubs.exe
[ -f "$EXE" ] || { echo "start.sh: $EXE not built" >&2; exit 1; }

# start_stub NAME PORT...: runs "Stubs.exe NAME PORT..." (log in DIR/NAME.log), waits until every PORT listens.
start_stub() {
    local nome=$1; shift
    setsid mono "$EXE" "$nome" "$@" >"$DIR/$nome.log" 2>&1 </dev/null &
    echo $! >>"$DIR/stubs.pids"
    local porta
    for porta in "$@"; do
        local hex; hex=$(printf '%04X' "$porta")
        for _ in $(seq 100); do
            grep -q "^ *[0-9]*: 0100007F:$hex 00000000:0000 0A" /proc/net/tcp && break
            sleep 0.1
        done
        grep -q "^ *[0-9]*: 0100007F:$hex 00000000:0000 0A" /proc/net/tcp || { echo "start.sh: $nome not listening on $porta (see $DIR/$nome.log)" >&2; exit 1; }
    done
}

# link_com COMn PORT: links the pty DIR/COMn to 127.0.0.1:PORT. A held fd on the pty's slave end
# keeps socat alive when the program closes the port; if socat ends anyway it is started again.
link_com() {
    local com=$DIR/$1 porta=$2
    setsid bash -c '
        while :; do
            rm -f "$1"
            socat pty,raw,echo=0,link="$1" tcp:127.0.0.1:"$2" &
            s=$!
            for _ in $(seq 100); do [ -e "$1" ] && break; sleep 0.05; done
            sleep infinity <>"$1" &
            h=$!
            wait $s
            kill $h 2>/dev/null
            sleep 0.5
        done' link_com "$com" "$porta" </dev/null >/dev/null 2>&1 &
    echo $! >>"$DIR/stubs.pids"
    for _ in $(seq 100); do [ -e "$com" ] && break; sleep 0.05; done
    [ -e "$com" ] || { echo "start.sh: $com not linked" >&2; exit 1; }
    sleep 0.2
}

# The module: Modbus TCP on 127.0.0.1:502, RTU/ASCII on COM1.
start_stub modbus 502 5001
link_com COM1 5001

# Instruments: one start_stub and one link_com line each.
# Bench instruments (stubs/Strumento.vb): serial line on 127.0.0.1:50nn, control on 60nn, pty COMn.
start_stub multimetro 5003 6003
link_com COM3 5003
start_stub alimentatore 5004 6004
link_com COM4 5004
start_stub microcal 5005 6005
link_com COM5 5005
start_stub additel 5006 6006
link_com COM6 5006
start_stub msc 5007 6007
link_com COM7 5007
start_stub calys 5008 6008
link_com COM8 5008
start_stub switchbox 5009 6009
link_com COM9 5009
