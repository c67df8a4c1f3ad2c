#!/bin/bash
# Starts Debian's OpenSSH server on this machine for the upload test, as root, with the user and
# port of ssh-test.conf.
set -e
source "$(dirname "$0")/ssh-test.conf"
id "$SSH_USER" >/dev/null 2>&1 || useradd -m -s /bin/bash "$SSH_USER"
echo "$SSH_USER:$SSH_PASSWORD" | chpasswd
mkdir -p /run/sshd
ssh-keygen -A >/dev/null
pkill -f "sshd -p $SSH_PORT" || true
/usr/sbin/sshd -p "$SSH_PORT" -o ListenAddress="$SSH_HOST" -o PasswordAuthentication=yes
