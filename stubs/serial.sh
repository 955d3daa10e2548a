#!/bin/bash
# Stand-in for the serial devices: four socat pseudo-terminal pairs, one a channel, each like a
# null-modem cable. The program's ends are /dev/ttyUSB0 to /dev/ttyUSB3, where Mono's
# SerialPort.GetPortNames finds them; the device ends are /dev/jk-device1 to /dev/jk-device4,
# where a person or a test plays the device. A pair already there is left as it is.
for n in 1 2 3 4; do
    if [ ! -e "/dev/jk-device$n" ]; then
        setsid socat "pty,raw,echo=0,link=/dev/ttyUSB$((n - 1))" "pty,raw,echo=0,link=/dev/jk-device$n" </dev/null >/dev/null 2>&1 &
    fi
done
for _ in $(seq 50); do
    [ -e /dev/jk-device1 ] && [ -e /dev/jk-device2 ] && [ -e /dev/jk-device3 ] && [ -e /dev/jk-device4 ] && exit 0
    sleep 0.1
done
echo "serial.sh: the socat pairs did not come up" >&2
exit 1
