#!/bin/bash
# Stand-in for the FTP update server that UPDATA talks to (ftp://update.example/wwwroot/FENVOLIO/
# as ftp_user with the password written in UPDATA.vb): Debian's python3-pyftpdlib serving a copy
# of stubs/update/ from /tmp/jk-update on 127.0.0.1 port 21, with update.example pointed at this
# machine in /etc/hosts. A server already there is left as it is.
cd "$(dirname "$0")"
grep -q " update.example$" /etc/hosts || echo "127.0.0.1 update.example" >> /etc/hosts
(exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && exit 0
rm -rf /tmp/jk-update && cp -r update /tmp/jk-update
setsid /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -u ftp_user -P '<FTP_PASSWORD>' -d /tmp/jk-update -w </dev/null >/tmp/jk-update.log 2>&1 &
for _ in $(seq 50); do
    (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && exit 0
    sleep 0.1
done
echo "ftp.sh: the FTP stand-in did not come up (see /tmp/jk-update.log)" >&2
exit 1
