#!/usr/bin/env bash
# Stops the local SFTP server that start.sh started (its pid file only).
ZUSTAND=${PM_SFTP_STATE:-/tmp/pm-sftp}
if [ -f "$ZUSTAND/sshd.pid" ]; then
  kill "$(cat "$ZUSTAND/sshd.pid")" 2>/dev/null || true
  rm -f "$ZUSTAND/sshd.pid"
fi
