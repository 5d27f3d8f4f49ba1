#!/usr/bin/env bash
# Stand-in for a printer: a CUPS print queue whose device is a file, made the default printer so
# that Mono's print preview has a printer to lay out pages for. Needs Debian's cups-daemon and
# cups-client, and root. Does nothing when a default printer already exists.
set -e
lpstat -d 2>/dev/null | grep -q 'system default destination:' && exit 0
conf=/etc/cups/cups-files.conf
if ! grep -q '^FileDevice Yes' "$conf"; then
    echo 'FileDevice Yes' >> "$conf"
    pkill -x cupsd || true
    sleep 1
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.5; done
lpadmin -p LogViewerPrinter -E -v "file://${TMPDIR:-/tmp}/logviewer-printer.out"
lpadmin -d LogViewerPrinter
