#!/bin/bash
# Installs (if absent) and starts Firebird 3 and a CUPS PDF printer (the printer's stand-in),
# sets SYSDBA's password to the one the program uses and creates the two databases when missing.
# Usage: db/setup.sh [main.fdb] [inventory.fdb]
set -e
DIR=$(cd "$(dirname "$0")" && pwd)
DATA=/var/lib/firebird/3.0/data
MAIN=${1:-$DATA/taxi.fdb}
INV=${2:-$DATA/inventory.fdb}
need=()
command -v isql-fb >/dev/null || need+=(firebird3.0-server firebird3.0-utils)
command -v cupsd >/dev/null || need+=(cups)
[ -e /usr/lib/cups/backend/cups-pdf ] || need+=(printer-driver-cups-pdf)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi
pgrep -x fbguard >/dev/null || /usr/sbin/fbguard -daemon -forever
for i in $(seq 30); do (echo > /dev/tcp/127.0.0.1/3050) 2>/dev/null && break; sleep 1; done
. /etc/firebird/3.0/SYSDBA.password
for i in $(seq 30); do
  gsec -user SYSDBA -password masterkey -display >/dev/null 2>&1 && break
  gsec -user sysdba -password "$ISC_PASSWORD" -modify sysdba -pw masterkey >/dev/null 2>&1 || sleep 1
done
create() {
  [ -e "$1" ] && return
  mkdir -p "$(dirname "$1")"; chown firebird:firebird "$(dirname "$1")" 2>/dev/null || true
  { echo "CREATE DATABASE 'localhost:$1' USER 'SYSDBA' PASSWORD 'masterkey';"; cat "$2"; } |
    isql-fb -q -user SYSDBA -password masterkey -bail
}
create "$MAIN" "$DIR/main.sql"
create "$INV" "$DIR/inventory.sql"
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in $(seq 30); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
if ! lpstat -p PDF >/dev/null 2>&1; then
  lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E && lpadmin -d PDF
fi
