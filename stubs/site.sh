#!/bin/bash
# Stand-in for the hosts the program reaches (run as root): maps www.baidu.com and
# www.softsite.example to this machine and serves stubs/site on 127.0.0.1 port 80.
cd "$(dirname "$0")" || exit 1
grep -q 'www.softsite.example' /etc/hosts || echo '127.0.0.1 www.baidu.com www.softsite.example' >> /etc/hosts
if ! python3 -c 'import socket; socket.create_connection(("127.0.0.1", 80), 1)' 2>/dev/null; then
    nohup python3 -m http.server 80 --bind 127.0.0.1 --directory site > /dev/null 2>&1 &
    sleep 1
fi
