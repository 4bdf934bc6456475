#!/usr/bin/env bash
# The ERAReader site (003): builds 003_ERAReader/src (all DLLs land in its bin/), starts Debian's
# fastcgi-mono-server4 on 127.0.0.1:9081 with the site at / and nginx on 127.0.0.1:8080 with
# 003_ERAReader/host/nginx.conf (not the system's configuration). Logs, pid files and the files
# the pages write (their working directory) are in run/site.
# Needs the .NET SDK, mono-fastcgi-server4 and nginx. Usage: scripts/site.sh start|stop
set -euo pipefail
cd "$(dirname "$0")/.."
ROOT=$PWD
RUN=$ROOT/run/site
SRC=$ROOT/003_ERAReader/src
CONF=$ROOT/003_ERAReader/host/nginx.conf
export MONO_IOMAP=all

. scripts/lib.sh

start() {
  # the log folder the claim page (ClaimUtil.WriteToFile) appends each submitted 837 and reply to
  mkdir -p "$RUN" "$RUN/D:/JallalorSourceCode/Ixtavio/hl7/prod"
  dotnet build -v q -nologo "$SRC/ERAReader.vbproj" >"$RUN/build.log" 2>&1 || { cat "$RUN/build.log" >&2; exit 1; }
  if ! alive "$RUN/fastcgi.pid"; then
    (cd "$RUN" && exec setsid nohup fastcgi-mono-server4 /applications=/:"$SRC/" /socket=tcp:127.0.0.1:9081 \
      /logfile="$RUN/fastcgi.log" /loglevels=Standard >"$RUN/fastcgi.out" 2>&1 </dev/null) &
    echo $! >"$RUN/fastcgi.pid"
    wait_port 9081 120
  fi
  if ! alive "$RUN/nginx.pid"; then
    nginx -p "$ROOT/" -c "$CONF" -e "$RUN/nginx-error.log"
    wait_port 8080 120
  fi
  echo "site: http://127.0.0.1:8080/frmClaimRequest.aspx?uname=<user>, /frmDeleteMigration.aspx, /frmEligibilityCheck.aspx"
}

stop() {
  if alive "$RUN/nginx.pid"; then nginx -p "$ROOT/" -c "$CONF" -e "$RUN/nginx-error.log" -s quit; fi
  if alive "$RUN/fastcgi.pid"; then kill "$(cat "$RUN/fastcgi.pid")"; fi
  rm -f "$RUN/fastcgi.pid"
}

case "${1:-}" in
  start) start ;;
  stop) stop ;;
  *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
