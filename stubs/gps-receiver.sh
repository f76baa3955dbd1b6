#!/usr/bin/env bash
# Stand-in for the GPS receiver, a device that is not rebuilt; not part of GPS Status.
# A socat pty pair: the program opens /tmp/gps as its serial port; the device's side is
# /tmp/gps-device, where a writer sends one $GPRMC sentence a second (current UTC time and date,
# status A, the COURSEs in turn, NMEA checksum, CR LF). Lines of one's own can be written there too.
# Usage: stubs/gps-receiver.sh COURSE... [-- PROGRAM ARGS...]
# With a program after --, it is started with stubs/pty-modem.so preloaded (built here when
# missing) and the stand-in stops with it; else the stand-in runs until Ctrl-C.
set -eu
here=$(dirname "$(readlink -f "$0")")
courses=()
while [ $# -gt 0 ] && [ "$1" != -- ]; do courses+=("$1"); shift; done
[ $# -gt 0 ] && shift
[ ${#courses[@]} -gt 0 ] || { echo "usage: $0 COURSE... [-- PROGRAM ARGS...]" >&2; exit 2; }
[ -f "$here/pty-modem.so" ] || gcc -shared -fPIC -o "$here/pty-modem.so" "$here/pty-modem.c" -ldl

socat pty,raw,echo=0,link=/tmp/gps pty,raw,echo=0,link=/tmp/gps-device &
socat_pid=$! writer_pid=
trap 'kill $socat_pid $writer_pid 2>/dev/null' EXIT
while [ ! -e /tmp/gps-device ]; do sleep 0.1; done

# $ body * XOR of the body's characters in hex
sentence() {
    local body=$1 sum=0 i code
    for ((i = 0; i < ${#body}; i++)); do
        printf -v code '%d' "'${body:i:1}"
        sum=$((sum ^ code))
    done
    printf '$%s*%02X\r\n' "$body" "$sum"
}

(
    while :; do
        for course in "${courses[@]}"; do
            sentence "GPRMC,$(date -u +%H%M%S).00,A,,,,,,$course,$(date -u +%d%m%y),," > /tmp/gps-device
            sleep 1
        done
    done
) &
writer_pid=$!

if [ $# -gt 0 ]; then
    LD_PRELOAD="$here/pty-modem.so" "$@"
else
    wait $writer_pid
fi
