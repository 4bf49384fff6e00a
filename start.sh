#!/usr/bin/env bash
# Starts TelvaRa with what it needs from stubs/: the database, created from src/bdpventlavan.sql where clsConexion looks
# for it when it is missing; the mail service stand-in (stubs/MailService, mails land in ~/outbox); the ticket printer
# stand-in (CUPS with cups-pdf as the printer "Tickets" that configuracion 2 names; each print lands as a PDF in ~/PDF).
set -euo pipefail
cd "$(dirname "$0")"
pkgs="mono-complete xvfb xauth sqlite3 cups printer-driver-cups-pdf"
dpkg -s $pkgs >/dev/null 2>&1 || { apt-get update -qq; DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $pkgs >/dev/null; }
dotnet build src -nologo -v q
dotnet build stubs/MailService -nologo -v q
db="${XDG_CONFIG_HOME:-$HOME/.config}/Solfeno/bdpventlavan.sdf"
mkdir -p "$(dirname "$db")"
[ -f "$db" ] || sqlite3 "$db" < src/bdpventlavan.sql
pgrep -x cupsd >/dev/null || cupsd
grep -q '^Label 1' /etc/cups/cups-pdf.conf || echo 'Label 1' >> /etc/cups/cups-pdf.conf
lpstat -p Tickets >/dev/null 2>&1 || lpadmin -p Tickets -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_noopt.ppd
mono stubs/MailService/bin/Debug/net48/MailService.exe 3600 "$HOME/outbox" &
correo=$!
trap 'kill $correo' EXIT
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then MONO_IOMAP=all mono TelvaRa.exe; else MONO_IOMAP=all xvfb-run -a mono TelvaRa.exe; fi
