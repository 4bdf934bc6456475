#!/usr/bin/env bash
# Starts and stops the stand-ins for the outside services, for runs and tests (as root):
#  - the clearinghouse stand-in (stubs/Clearinghouse: ITS web service and CAQH CORE) on
#    127.0.0.1:$CLEARINGHOUSE_PORT (8085); mailboxes and submitted batches under $CLEARINGHOUSE_DIR
#    (run/clearinghouse), logins and members from $CLEARINGHOUSE_DATA (stubs/Clearinghouse/data);
#  - Debian's OpenSSH as the SFTP server on 127.0.0.1:$SFTP_PORT (2222), login $SFTP_USER /
#    $SFTP_PASSWORD (sftpuser / sftppass), files in $SFTP_HOME (/home/sftpuser) with the folders the
#    jobs list: 277 (TriZetto), reports (RPA 277), era (RPA ERA); PaySpan reads the top folder.
# Needs the .NET SDK and openssh-server. Usage: scripts/stubs.sh start|stop
set -euo pipefail
cd "$(dirname "$0")/.."
ROOT=$PWD
RUN=$ROOT/run
CH_PORT=${CLEARINGHOUSE_PORT:-8085}
CH_DIR=${CLEARINGHOUSE_DIR:-$RUN/clearinghouse}
CH_DATA=${CLEARINGHOUSE_DATA:-$ROOT/stubs/Clearinghouse/data}
CH_DLL=$ROOT/stubs/Clearinghouse/bin/Debug/Clearinghouse.dll
SFTP_PORT=${SFTP_PORT:-2222}
SFTP_USER=${SFTP_USER:-sftpuser}
SFTP_PASSWORD=${SFTP_PASSWORD:-sftppass}
SFTP_HOME=${SFTP_HOME:-/home/$SFTP_USER}
SSHD_DIR=$RUN/sftp

. scripts/lib.sh

start() {
  mkdir -p "$RUN" "$CH_DIR" "$SSHD_DIR"
  if ! alive "$RUN/clearinghouse.pid"; then
    if [ ! -f "$CH_DLL" ] || [ -n "$(find stubs/Clearinghouse -maxdepth 1 -name '*.cs*' -newer "$CH_DLL")" ]; then
      dotnet build -v q -nologo stubs/Clearinghouse/Clearinghouse.csproj >/dev/null
    fi
    setsid nohup dotnet "$CH_DLL" --port "$CH_PORT" --dir "$CH_DIR" --data "$CH_DATA" \
      >"$RUN/clearinghouse.log" 2>&1 </dev/null &
    echo $! >"$RUN/clearinghouse.pid"
    wait_port "$CH_PORT" 60
  fi
  echo "clearinghouse: http://127.0.0.1:$CH_PORT/ITSWS.asmx and http://127.0.0.1:$CH_PORT/core"

  id -u "$SFTP_USER" >/dev/null 2>&1 || useradd -M -d "$SFTP_HOME" -s /usr/sbin/nologin "$SFTP_USER"
  echo "$SFTP_USER:$SFTP_PASSWORD" | chpasswd
  mkdir -p "$SFTP_HOME"/{277,reports,era}
  chown "$SFTP_USER" "$SFTP_HOME" "$SFTP_HOME"/{277,reports,era}
  if ! alive "$SSHD_DIR/sshd.pid"; then
    for t in ed25519 rsa; do
      [ -f "$SSHD_DIR/ssh_host_${t}_key" ] || ssh-keygen -q -t "$t" -N '' -f "$SSHD_DIR/ssh_host_${t}_key"
    done
    cat >"$SSHD_DIR/sshd_config" <<EOF
ListenAddress 127.0.0.1:$SFTP_PORT
HostKey $SSHD_DIR/ssh_host_ed25519_key
HostKey $SSHD_DIR/ssh_host_rsa_key
PidFile $SSHD_DIR/sshd.pid
UsePAM no
PasswordAuthentication yes
KbdInteractiveAuthentication no
PermitRootLogin no
AllowUsers $SFTP_USER
AllowTcpForwarding no
X11Forwarding no
Subsystem sftp internal-sftp
ForceCommand internal-sftp
EOF
    mkdir -p /run/sshd
    /usr/sbin/sshd -f "$SSHD_DIR/sshd_config" -E "$SSHD_DIR/sshd.log"
    wait_port "$SFTP_PORT" 60
  fi
  echo "sftp: 127.0.0.1:$SFTP_PORT, $SFTP_USER / $SFTP_PASSWORD, files in $SFTP_HOME"
}

stop() {
  for f in "$RUN/clearinghouse.pid" "$SSHD_DIR/sshd.pid"; do
    if alive "$f"; then kill "$(cat "$f")"; fi
    rm -f "$f"
  done
}

case "${1:-}" in
  start) start ;;
  stop) stop ;;
  *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
