#!/usr/bin/env bash
# Installs what the program and its tests need on Debian (run as root): Mono with WinForms,
# Xvfb for a display, CUPS with the PDF printer, and the .NET SDK's build of the projects.
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq mono-complete xvfb cups printer-driver-cups-pdf >/dev/null
# CUPS with the PDF queue as the default printer.
if ! pgrep -x cupsd >/dev/null; then /usr/sbin/cupsd; sleep 2; fi
lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF
