#!/usr/bin/env bash
# Stand-in for the lab's printer: CUPS with a cups-pdf queue "PDF" as the default printer; what is printed becomes a PDF file (cups-pdf's Out folder, /var/spool/cups-pdf/ANONYMOUS for root).
pgrep -x cupsd >/dev/null || cupsd || exit 1
for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd || exit 1
lpadmin -d PDF
