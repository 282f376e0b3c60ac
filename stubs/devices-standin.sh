#!/bin/sh
# Start script of the device stand-in (stubs/DeviceStandIn, a test aid for this machine, not part
# of PC Trace): builds it, starts it in the background and gives it the commands a person types.
#
#   stubs/devices-standin.sh start [--port 2101] [--scales 9] [--scanners 4] [--serial DIR] [--owner PID]
#       device k (Devices row ID k-1) listens on 127.0.0.k:PORT; scales 1..N, scanners 10..9+M.
#       --serial DIR also joins DIR/COMk (a socat pty) to 127.0.0.k:PORT for each device, and builds
#       the pty shim: run the program (working directory DIR) with LD_PRELOAD=<the printed path>.
#       --owner PID: the stand-in (and so the bridge) ends when that process ends.
#   stubs/devices-standin.sh stop
#   stubs/devices-standin.sh weigh <k> [net [tare]] | set <k> key=value... | scan <k> <barcode>
#                            | barcode <k> <code> | show <k>        (see DeviceStandIn/Program.vb)
#   stubs/devices-standin.sh shim       builds the pty shim and prints its path
#
# State folder (weighing counters, archives written by the program, log): $DEVICES_STATE, default
# stubs/DeviceStandIn/state. Several stand-ins can run at once with different states and ports.
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
PROJ=$HERE/DeviceStandIn
STATE=$(mkdir -p "${DEVICES_STATE:-$PROJ/state}" && cd "${DEVICES_STATE:-$PROJ/state}" && pwd)
DLL=$PROJ/bin/Release/net10.0/DeviceStandIn.dll
SHIM=$PROJ/bin/libptyshim.so

build() {
    mkdir -p "$PROJ/bin"
    (
        flock 9
        if [ ! -f "$DLL" ] || [ -n "$(find "$PROJ" -maxdepth 1 -name '*.vb*' -newer "$DLL")" ]; then
            env -u MSBuildExtensionsPath -u MSBuildSDKsPath -u MSBUILD_EXE_PATH \
                dotnet build "$PROJ/DeviceStandIn.vbproj" -c Release -nologo -v q -clp:NoSummary --disable-build-servers >&2
        fi
        if [ ! -f "$SHIM" ] || [ "$HERE/ptyshim.c" -nt "$SHIM" ]; then
            gcc -shared -fPIC -O2 -o "$SHIM" "$HERE/ptyshim.c" -ldl
        fi
    ) 9>"$PROJ/bin/.build.lock"
}

stop() {
    if [ -f "$STATE/socat.pids" ]; then
        for pid in $(cat "$STATE/socat.pids"); do kill "$pid" 2>/dev/null || true; done
        rm -f "$STATE/socat.pids"
    fi
    if [ -f "$STATE/standin.pid" ]; then
        pid=$(cat "$STATE/standin.pid")
        kill "$pid" 2>/dev/null || true
        for i in $(seq 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.1; done
        rm -f "$STATE/standin.pid" "$STATE/control.port"
    fi
}

cmd=${1:-}
[ -n "$cmd" ] && shift
case "$cmd" in
start)
    PORT=2101; SCALES=9; SCANNERS=4; SERIAL=; OWNER=
    while [ $# -gt 0 ]; do
        case "$1" in
        --port) PORT=$2 ;; --scales) SCALES=$2 ;; --scanners) SCANNERS=$2 ;;
        --serial) SERIAL=$(mkdir -p "$2" && cd "$2" && pwd) ;;
        --owner) OWNER="--owner $2" ;;
        *) echo "unknown option $1" >&2; exit 2 ;;
        esac
        shift 2
    done
    build
    stop
    dotnet "$DLL" serve --state "$STATE" --port "$PORT" --scales "$SCALES" --scanners "$SCANNERS" $OWNER \
        </dev/null >"$STATE/standin.log" 2>&1 &
    echo $! >"$STATE/standin.pid"
    for i in $(seq 200); do [ -f "$STATE/control.port" ] && break; sleep 0.1; done
    if [ ! -f "$STATE/control.port" ]; then cat "$STATE/standin.log" >&2; stop; exit 1; fi
    DEVICES=$(seq 1 "$SCALES"; seq 10 $((9 + SCANNERS)))
    echo "stand-in on 127.0.0.k:$PORT for devices" $DEVICES "(state $STATE)"
    if [ -n "$SERIAL" ]; then
        for k in $DEVICES; do
            socat pty,raw,echo=0,link="$SERIAL/COM$k" "tcp:127.0.0.$k:$PORT" </dev/null >>"$STATE/socat.log" 2>&1 &
            echo $! >>"$STATE/socat.pids"
        done
        for k in $DEVICES; do
            for i in $(seq 50); do [ -e "$SERIAL/COM$k" ] && break; sleep 0.1; done
        done
        echo "serial ports $SERIAL/COM1.. ; run the program there with LD_PRELOAD=$SHIM"
    fi
    ;;
stop) stop ;;
shim) build; echo "$SHIM" ;;
weigh|set|scan|barcode|show)
    build
    exec dotnet "$DLL" --state "$STATE" "$cmd" "$@" ;;
*) sed -n '2,16p' "$0" >&2; exit 2 ;;
esac
