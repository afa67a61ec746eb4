#!/usr/bin/env bash
# Stops what stubs/start.sh started (the stand-ins and their MariaDB); the data folder stays.
data=${SIGC_DATA:-/var/tmp/sigc}
pkill -f "$data/standin/SqlServerStandIn.dll" 2>/dev/null
pkill -f "$data/whatsapp/WhatsAppStandIn.dll" 2>/dev/null
mariadb-admin --socket="$data/mariadb.sock" -uroot shutdown 2>/dev/null
exit 0
