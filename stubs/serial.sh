#!/bin/bash
# Stand-in for the classroom controller's serial line: a null-modem pair of pseudo-terminals.
# The program's side is linked as $SERIAL_PORT (a name Mono lists), the controller's side as
# $SERIAL_CONTROLLER, where a user or a test writes commands and reads what the program sends.
# It also builds ptyioctl.so (see ptyioctl.c), which the program must run with in LD_PRELOAD.
# Run it as root (it links under /dev); it returns once the pair is ready and prints the two
# process ids that keep it running.
set -e
here=$(cd "$(dirname "$0")" && pwd)
SERIAL_PORT=${SERIAL_PORT:-/dev/ttyUSB0}
SERIAL_CONTROLLER=${SERIAL_CONTROLLER:-/tmp/controller}
gcc -shared -fPIC -O2 -o "$here/ptyioctl.so" "$here/ptyioctl.c" -ldl
socat pty,raw,echo=0,link="$SERIAL_PORT" pty,raw,echo=0,link="$SERIAL_CONTROLLER" >/dev/null 2>&1 &
socat_pid=$!
for _ in $(seq 50); do [ -e "$SERIAL_PORT" ] && [ -e "$SERIAL_CONTROLLER" ] && break; sleep 0.1; done
# Hold both sides open, so socat goes on when the program closes and reopens its port.
sleep infinity <>"$SERIAL_PORT" 3<>"$SERIAL_CONTROLLER" >/dev/null 2>&1 &
echo "$socat_pid $!"   # kill these two to stop it
