#!/usr/bin/env bash
# Sets up and starts, as root on Debian, the stand-ins for the outside parts that the program's
# jobs need on this machine. Running it again starts only what is not running.
# - The vendor's mail server smtp.vendor.example:25: aiosmtpd on 127.0.0.1:25, which keeps each
#   message as a file in the Maildir /var/mail/vendor (its new/ folder).
# - The default printer: CUPS with the PDF printer of CUPS-PDF; a printed page lands as a PDF in
#   ~/PDF of the user who printed.
set -eu
maildir=/var/mail/vendor
grep -q ' smtp\.vendor\.example$' /etc/hosts || echo '127.0.0.1 smtp.vendor.example' >> /etc/hosts
mkdir -p "$maildir/new" "$maildir/cur" "$maildir/tmp"
if ! (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null; then
  setsid /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$maildir" </dev/null >/dev/null 2>&1 &
  for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null && break; sleep 0.1; done
fi
pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.1; done
lpstat -d 2>/dev/null | grep -q ': PDF$' || {
  lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd
  lpoptions -d PDF >/dev/null
}
