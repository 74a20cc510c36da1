#!/usr/bin/env bash
# Gets this machine ready for Invia Archivi: installs what is missing, builds the program and the stand-ins,
# points the program's host names at this machine, and starts the stand-ins (E-Share site, mail server) when they are not up.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
need=""
command -v mono >/dev/null || need="$need mono-complete"
command -v xvfb-run >/dev/null || need="$need xvfb"
command -v xauth >/dev/null || need="$need xauth"
/usr/bin/python3 -c 'import aiosmtpd' 2>/dev/null || need="$need python3-aiosmtpd"
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
grep -q 'e-share.contoso.example' /etc/hosts || echo '127.0.0.1 e-share.contoso.example mail2.contoso.example' >> /etc/hosts

for p in src stubs/EShare stubs/WinRAR; do
  dotnet build "$root/$p" -nologo -v q
done

up() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
if ! up 80; then
  setsid nohup mono "$root/stubs/EShare/bin/Debug/net48/EShare.exe" "$root/stubs/EShare/clienti.txt" "$root/stubs/EShare/data" \
    > "$root/stubs/EShare/eshare.log" 2>&1 < /dev/null &
fi
if ! up 25; then
  setsid nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$root/stubs/mail" \
    > "$root/stubs/mail.log" 2>&1 < /dev/null &
fi
for i in $(seq 50); do up 80 && up 25 && exit 0; sleep 0.2; done
echo "stand-ins did not start: see stubs/EShare/eshare.log and stubs/mail.log" >&2
exit 1
