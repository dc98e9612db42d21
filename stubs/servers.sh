#!/usr/bin/env bash
# Stand-ins for the servers the program talks to, on loopback addresses named in /etc/hosts:
#   ftp.recipes.example (127.0.0.2)  FTP of shared recipes (.mix), user FTP_USER
#   www.msgb.example, ftp.msgb.example (127.0.0.3)  the message board: HTTP to read, FTP to write
#   www.updates.example (127.0.0.4)  HTTP with aktualniES.txt, the newest program version
# Real servers from Debian's python3-pyftpdlib and python3's http.server, each serving a fresh
# copy of its seed folder in stubs/servers/ (under $SERVERS_DIR), so uploads never touch the repo.
set -e
here=$(cd "$(dirname "$0")" && pwd)
run=${SERVERS_DIR:-/tmp/ekoureni-servers}
py=/usr/bin/python3
for entry in "127.0.0.2 ftp.recipes.example" "127.0.0.3 www.msgb.example ftp.msgb.example" "127.0.0.4 www.updates.example"; do
  grep -q " ${entry#* }\$" /etc/hosts || echo "$entry" >> /etc/hosts
done
pkill -f "pyftpdlib -i 127.0.0.[234]" || true
pkill -f "http.server 80 --bind 127.0.0.[34]" || true
sleep 0.5
rm -rf "$run"
mkdir -p "$run"
cp -r "$here/servers/." "$run/"
mkdir -p "$run/recipes"
nohup $py -m pyftpdlib -i 127.0.0.2 -p 21 -w -d "$run/recipes" -u FTP_USER -P FTP_PASSWORD > "$run/recipes.log" 2>&1 &
nohup $py -m pyftpdlib -i 127.0.0.3 -p 21 -w -d "$run/msgboard" -u "<FTP_USER>" -P "<FTP_PASSWORD>" > "$run/msgboard-ftp.log" 2>&1 &
nohup $py -m http.server 80 --bind 127.0.0.3 --directory "$run/msgboard" > "$run/msgboard-http.log" 2>&1 &
nohup $py -m http.server 80 --bind 127.0.0.4 --directory "$run/updates" > "$run/updates.log" 2>&1 &
for address in 127.0.0.2:21 127.0.0.3:21 127.0.0.3:80 127.0.0.4:80; do
  for _ in $(seq 50); do
    (exec 3<>"/dev/tcp/${address%:*}/${address#*:}") 2>/dev/null && break
    sleep 0.1
  done
done
