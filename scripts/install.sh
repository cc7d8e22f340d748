#!/usr/bin/env bash
# Installs what the program and its tests need on Debian (run as root): Mono with WinForms,
# Xvfb for a display, CUPS with the PDF printer; then starts CUPS and makes the PDF queue the
# default printer. The .NET SDK (dotnet) builds the projects.
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq mono-complete xvfb cups printer-driver-cups-pdf >/dev/null
# lpstat -r exits 0 whether or not the scheduler runs: read what it prints.
cups_up() { lpstat -r 2>/dev/null | grep -q '^scheduler is running'; }
if ! cups_up; then
  /usr/sbin/cupsd
  for _ in $(seq 1 20); do cups_up && break; sleep 0.5; done
fi
lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF
lpstat -d
