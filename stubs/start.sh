#!/usr/bin/env bash
# Starts what SIGC needs on this machine, in place of the outside servers (see README):
#  - MariaDB with its own data folder outside the repo ($SIGC_DATA, loopback only), loaded with db/sigc.sql;
#  - the SQL Server stand-in (stubs/SqlServerStandIn) on 127.0.0.1:14330, the port src/App.config names;
#  - the WhatsApp API stand-in (stubs/WhatsAppStandIn) on https://127.0.0.1:14443, with a certificate
#    made here and trusted in Mono's store; the database's NOTIFICACIONES row points at it, and the
#    messages it accepts are appended to $SIGC_DATA/whatsapp.jsonl.
# A second run reuses what is running. With --fresh the database is loaded anew.
set -e
here=$(cd "$(dirname "$0")" && pwd)
root=$(dirname "$here")
data=${SIGC_DATA:-/var/tmp/sigc}
sock=$data/mariadb.sock
mkdir -p "$data"
sql() { mariadb --socket="$sock" -uroot "$@"; }
wa_port=14443
wa_key=${SIGC_WA_KEY:-sigc-clave-local}
listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

if ! mariadb-admin --socket="$sock" -uroot ping >/dev/null 2>&1; then
  if [ ! -d "$data/db/mysql" ]; then
    mariadb-install-db --user=root --datadir="$data/db" --auth-root-authentication-method=socket >"$data/install.log" 2>&1
  fi
  mariadbd --user=root --datadir="$data/db" --socket="$sock" --port=13306 --bind-address=127.0.0.1 \
    --pid-file="$data/mariadb.pid" --lower-case-table-names=1 --character-set-server=utf8mb4 \
    --collation-server=utf8mb4_uca1400_as_ci --sql-mode=NO_ENGINE_SUBSTITUTION --max-connections=1000 \
    --skip-log-bin --log-error="$data/mariadb.log" >/dev/null 2>&1 &
  for _ in $(seq 60); do mariadb-admin --socket="$sock" -uroot ping >/dev/null 2>&1 && break; sleep 0.5; done
fi

if [ "$1" = "--fresh" ] || ! sql -e "use sigc" >/dev/null 2>&1; then
  sql -e "DROP DATABASE IF EXISTS sigc; CREATE DATABASE sigc;
          CREATE USER IF NOT EXISTS 'sigc'@'127.0.0.1' IDENTIFIED BY 'sigc'; GRANT ALL ON sigc.* TO 'sigc'@'127.0.0.1';"
  sql sigc < "$root/db/sigc.sql"
  sql sigc -e "UPDATE fmsSucursales SET urlserver='127.0.0.1:$wa_port', instancia='SIGC CITAS', apikey='$wa_key' WHERE nombre='NOTIFICACIONES'"
fi

if ! listening 14330; then
  dotnet build "$here/SqlServerStandIn" -c Release -o "$data/standin" >"$data/standin-build.log" 2>&1
  nohup dotnet "$data/standin/SqlServerStandIn.dll" 14330 \
    "Server=127.0.0.1;Port=13306;User ID=sigc;Password=sigc;Database=sigc;ConvertZeroDateTime=true;GuidFormat=None;Pooling=false" \
    >"$data/standin.log" 2>&1 &
  for _ in $(seq 60); do listening 14330 && break; sleep 0.5; done
fi

if [ ! -f "$data/whatsapp.pfx" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -keyout "$data/whatsapp.key" -out "$data/whatsapp.crt" -days 3650 \
    -subj "/CN=127.0.0.1/O=SIGC $(date +%s%N)" -addext "subjectAltName=IP:127.0.0.1" >/dev/null 2>&1
  openssl pkcs12 -export -out "$data/whatsapp.pfx" -inkey "$data/whatsapp.key" -in "$data/whatsapp.crt" -passout pass: >/dev/null 2>&1
fi
if ! listening $wa_port; then
  cert-sync --quiet --user "$data/whatsapp.crt"
  dotnet build "$here/WhatsAppStandIn" -c Release -o "$data/whatsapp" >"$data/whatsapp-build.log" 2>&1
  nohup dotnet "$data/whatsapp/WhatsAppStandIn.dll" $wa_port "$data/whatsapp.pfx" "$wa_key" "$data/whatsapp.jsonl" \
    >"$data/whatsapp.log" 2>&1 &
  for _ in $(seq 60); do listening $wa_port && break; sleep 0.5; done
fi
