#!/bin/sh
# Builds the program when needed and starts it under Mono, on $DISPLAY or, where there is none,
# on a virtual display (Xvfb). It sets up the stand-ins: the PDF printer (a CUPS queue "PDF" that
# writes the printed pages to ~/PDF) and the browser opener of stubs/ (it records each address in
# $BROWSER_LOG, by default ~/browser.log).
set -e
cd "$(dirname "$0")"
dotnet build src/RentalInvoice.vbproj -v q -nologo >/dev/null
pgrep -x cupsd >/dev/null || { cupsd; sleep 1; }
lpstat -p PDF >/dev/null 2>&1 || {
    lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
    lpadmin -d PDF
}
export PATH="$PWD/stubs:$PATH"
cd src/bin/Debug
if [ -n "$DISPLAY" ]; then exec mono RentalInvoice.exe; fi
exec xvfb-run -a -s "-screen 0 1024x768x24" mono RentalInvoice.exe
