#!/bin/bash
# Stands in for the office printer that the print dialogs name: Debian's CUPS with the cups-pdf backend,
# one queue "PDF" made the default. Mono's System.Drawing.Printing lists and prints to CUPS printers
# through libcups, so every print button (RcPrint, RcPrintV2, TranPrint, EmploymentPrint,
# PrivacyAgreementPrint) prints to it. Each printed document lands as a PDF in $PDF_OUT (/tmp/cups-pdf),
# named <title>-job_<n>.pdf. The queue takes Mono's PostScript as it is (a raw queue): through CUPS's
# own filters a landscape job came out with every page after the first turned upright.
# Also runs ../gdiplus/install.sh, without which libgdiplus misplaces or drops the printed text.
# Usage: start.sh    install what is missing, start cupsd when it is not running, add the queue. Needs root.
set -e
here=$(cd "$(dirname "$0")" && pwd)
out=${PDF_OUT:-/tmp/cups-pdf}
if ! command -v cupsd >/dev/null || [ ! -x /usr/lib/cups/backend/cups-pdf ] || ! command -v lpadmin >/dev/null; then
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups cups-client printer-driver-cups-pdf >/dev/null
fi
mkdir -p "$out" && chmod 1777 "$out"
# Every user's documents go to one folder, each name ending in its job number.
sed -i -e "s|^#\?Out .*|Out $out|" -e "s|^#\?Label .*|Label 1|" /etc/cups/cups-pdf.conf
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
  cupsd
  for i in $(seq 1 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m raw 2>/dev/null
lpadmin -d PDF
bash "$here/../gdiplus/install.sh"
echo "printer PDF is the default; printed documents land in $out"
