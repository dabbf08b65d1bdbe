#!/bin/bash
# Stand-in for the weighing indicator on the serial port: makes a pseudo-terminal with socat, links
# it at PORT, and writes the weight to it as the indicator's frames ("12340 kg" lines) twice a
# second. Type a new weight and Enter to change it; Ctrl+C stops it. The program opens PORT through
# ptyserial.so (see the README).
#   stubs/scale/scale.sh PORT WEIGHT      e.g. stubs/scale/scale.sh /tmp/ttyScale 12340
port=${1:?usage: scale.sh PORT WEIGHT}
weight=${2:-0}
exec 3> >(exec socat -u - PTY,link="$port",raw,echo=0)
while :; do
    printf '%s kg\r\n' "$weight" >&3
    if read -r -t 0.5 line; then
        [ -n "$line" ] && weight=$line
    elif [ $? -le 128 ]; then
        sleep 0.5
    fi
done
