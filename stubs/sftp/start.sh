#!/usr/bin/env bash
# Stand-in for the vendor's download server: Debian's real OpenSSH sshd, SFTP only
# (internal-sftp), bound to 127.0.0.1, chrooted to a copy of the sample library in
# Download/ beside this script, with a writable /Upload for error and info files and
# /Update/Version.txt for the update check.
# Settings the program reads (registry key Strato, defaults in Strato.vb): Host 127.0.0.1,
# Port 2222, Benutzer pmsftp, Passwort pmsftp. Override here with PM_SFTP_PORT,
# PM_SFTP_USER, PM_SFTP_PASS; then write the same values into the registry.
# Needs root (chroot, creating the user). Stop with stop.sh.
set -euo pipefail
HIER=$(cd "$(dirname "$0")" && pwd)
PORT=${PM_SFTP_PORT:-2222}
BENUTZER=${PM_SFTP_USER:-pmsftp}
PASSWORT=${PM_SFTP_PASS:-pmsftp}
ZUSTAND=${PM_SFTP_STATE:-/tmp/pm-sftp}   # sshd_config, host key, pid, log
# Every part of a chroot path must belong to root and be writable by no one else, which
# rules out /tmp; /srv is root's.
WURZEL=${PM_SFTP_ROOT:-/srv/pm-sftp}

if [ ! -x /usr/sbin/sshd ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq openssh-server >/dev/null
fi
bash "$HIER/stop.sh" >/dev/null 2>&1 || true

id "$BENUTZER" >/dev/null 2>&1 || useradd -M -d / -s /usr/sbin/nologin "$BENUTZER"
echo "$BENUTZER:$PASSWORT" | chpasswd

rm -rf "$ZUSTAND" "$WURZEL"
mkdir -p "$ZUSTAND" "$WURZEL/Upload" /run/sshd
cp -r "$HIER/Download" "$HIER/Update" "$WURZEL/"
chown -R root:root "$WURZEL"
chmod -R go-w "$WURZEL"
chown "$BENUTZER" "$WURZEL/Upload"
ssh-keygen -q -t ed25519 -N '' -f "$ZUSTAND/host_ed25519"

cat > "$ZUSTAND/sshd_config" <<KONF
ListenAddress 127.0.0.1
Port $PORT
HostKey $ZUSTAND/host_ed25519
PidFile $ZUSTAND/sshd.pid
UsePAM no
PasswordAuthentication yes
KbdInteractiveAuthentication no
PubkeyAuthentication no
PermitRootLogin no
AllowUsers $BENUTZER
Subsystem sftp internal-sftp
ChrootDirectory $WURZEL
ForceCommand internal-sftp
AllowTcpForwarding no
X11Forwarding no
KONF

/usr/sbin/sshd -f "$ZUSTAND/sshd_config" -E "$ZUSTAND/sshd.log"
for _ in $(seq 50); do
  if (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; then
    echo "SFTP-Server läuft: 127.0.0.1:$PORT, Benutzer $BENUTZER, Wurzel $WURZEL"
    exit 0
  fi
  sleep 0.1
done
echo "SFTP-Server startet nicht, siehe $ZUSTAND/sshd.log" >&2
exit 1
