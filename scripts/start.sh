#!/usr/bin/env bash
# Starts everything the site needs: MariaDB and the SQL Server stand-in (db.sh), the clearinghouse
# and SFTP stand-ins (stubs.sh), then fastcgi-mono-server4 and nginx (site.sh).
#   scripts/start.sh            start all, print the site's address, stop all on Ctrl-C
#   scripts/start.sh services   start only the services the tests need, and return
#   scripts/start.sh stop       stop all
set -uo pipefail
cd "$(dirname "$0")/.."
case "${1:-}" in
  stop)
    bash scripts/site.sh stop; bash scripts/stubs.sh stop; bash scripts/db.sh stop; exit 0 ;;
  services)
    bash scripts/db.sh start && bash scripts/stubs.sh start; exit $? ;;
esac
bash scripts/db.sh start && bash scripts/stubs.sh start && bash scripts/site.sh start || exit 1
trap 'bash scripts/start.sh stop; exit 0' INT TERM
echo "Running; Ctrl-C (or scripts/start.sh stop) stops everything."
while sleep 3600; do :; done
