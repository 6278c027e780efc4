#!/usr/bin/env bash
# Brings up the stand-ins the programs and tests use on this machine (see README): the label-printer
# library, the vendor's MySQL server (MariaDB) with a sample company, two CUPS printer queues and
# the SMS gateway. Run as root from anywhere; running it again resets the sample data.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
sql=$here/../002_MeldeRio/src/sql

make -s -C "$here/labelprinter" install

service mariadb start >/dev/null
mariadb -uroot < "$sql/ngmsystemdb.sql"
mariadb -uroot -e "CREATE DATABASE IF NOT EXISTS meldeco CHARACTER SET utf8mb4"
mariadb -uroot meldeco < "$sql/companydb.sql"
mariadb -uroot < "$here/mariadb/sample.sql"

pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
for queue in ELTRON_TLP2844 TSC_TTP244; do
  lpadmin -p "$queue" -E -v socket://localhost:9100
done

pkill -f SmsGateway.exe || true
dotnet build -nologo -v q "$here/smsgateway/SmsGateway.vbproj" -o "$here/smsgateway/bin/out" >/dev/null
: > /tmp/smsgateway.log
nohup mono "$here/smsgateway/bin/out/SmsGateway.exe" http://localhost:8090/ gwuser gwpass /tmp/smsgateway.log > /tmp/smsgateway.out 2>&1 &
for _ in $(seq 50); do grep -q listening /tmp/smsgateway.out && exit 0; sleep 0.2; done
echo "SMS gateway stand-in did not start" >&2; cat /tmp/smsgateway.out >&2; exit 1
