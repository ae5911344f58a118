#!/usr/bin/env bash
# Starts the stand-ins for the outside servers (stubs/Servers) once, in the background: maps the hosts
# the program names in code to 127.0.0.1 (/etc/hosts), makes a local certificate for the https ones
# (trusted by Mono), creates the vendor's remote databases on the local MariaDB, then runs Servers.exe:
# HTTP on 127.0.0.1:8790 (and 80/443 for the fixed hosts), SMTP sink on 127.0.0.1:2525.
# What they are sent goes to $EVNEFEN_STUBS_DIR (default /tmp/evnefen-stubs): requests/, mail/, store.json.
# "servers.sh stop" ends the instance this script started.
set -eu
cd "$(dirname "$0")/.."
data=${EVNEFEN_STUBS_DIR:-/tmp/evnefen-stubs}
pidfile="$data/servers.pid"
mkdir -p "$data"

if [ "${1:-}" = stop ]; then
  [ -f "$pidfile" ] && kill "$(cat "$pidfile")" 2>/dev/null || true
  rm -f "$pidfile"
  exit 0
fi
if [ -f "$pidfile" ] && kill -0 "$(cat "$pidfile")" 2>/dev/null; then exit 0; fi

exe=stubs/Servers/bin/Debug/net48/Servers.exe
if [ ! -f "$exe" ] || [ -n "$(find stubs/Servers -name '*.cs' -newer "$exe")" ]; then
  dotnet build stubs/Servers/Servers.csproj -nologo -v:q >/dev/null
fi

# The fixed hosts: one block in /etc/hosts, written in place (the file may be a mount).
hosts=$(mono "$exe" --hosts)
block=$(awk '{print "127.0.0.1 " $1 " # evnefen-stubs"}' <<<"$hosts")
current=$(grep -v '# evnefen-stubs$' /etc/hosts || true)
printf '%s\n%s\n' "$current" "$block" > /etc/hosts

# A local CA, trusted by Mono, and a certificate for the https hosts, which Mono's HttpListener reads
# for port 443 from ~/.config/.mono/httplistener.
tls="${HOME:-$(getent passwd "$(id -u)" | cut -d: -f6)}/.config/.mono/httplistener"
mkdir -p "$tls"
if [ ! -f "$tls/evnefen-stubs-ca.crt" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=EVNEFEN local stand-ins CA" \
    -keyout "$tls/evnefen-stubs-ca.key" -out "$tls/evnefen-stubs-ca.crt" 2>/dev/null
  rm -f "$tls/evnefen-stubs-hosts.txt"
fi
cert-sync --user "$tls/evnefen-stubs-ca.crt" >/dev/null
https=$(awk '$2 == "https" {print $1}' <<<"$hosts")
if [ ! -f "$tls/443.pvk" ] || [ "$https" != "$(cat "$tls/evnefen-stubs-hosts.txt" 2>/dev/null)" ]; then
  san=$(awk 'BEGIN{ORS=","} {print "DNS:" $1}' <<<"$https")
  openssl req -newkey rsa:2048 -nodes -subj "/CN=evnefen-stubs" -keyout "$tls/evnefen-stubs.key" -out "$tls/evnefen-stubs.csr" 2>/dev/null
  printf 'subjectAltName=%s\nextendedKeyUsage=serverAuth\n' "${san%,}" > "$tls/evnefen-stubs.ext"
  openssl x509 -req -days 3650 -in "$tls/evnefen-stubs.csr" -CA "$tls/evnefen-stubs-ca.crt" -CAkey "$tls/evnefen-stubs-ca.key" \
    -CAcreateserial -extfile "$tls/evnefen-stubs.ext" -outform DER -out "$tls/443.cer" 2>/dev/null
  openssl rsa -in "$tls/evnefen-stubs.key" -outform PVK -pvk-none -out "$tls/443.pvk" 2>/dev/null
  echo "$https" > "$tls/evnefen-stubs-hosts.txt"
fi

# The vendor's remote databases.
bash scripts/db.sh
mysql -uroot < stubs/Servers/vendor-db.sql

nohup mono "$exe" --data "$data" >"$data/servers.log" 2>&1 &
echo $! > "$pidfile"
for i in $(seq 1 60); do
  if (exec 3<>/dev/tcp/127.0.0.1/8790) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then exit 0; fi
  kill -0 "$(cat "$pidfile")" 2>/dev/null || { cat "$data/servers.log" >&2; exit 1; }
  sleep 0.5
done
echo "stand-ins did not start; see $data/servers.log" >&2
exit 1
