#!/usr/bin/env bash
# Starts DICTEE on this machine: ./start.sh DOSSIER DOSSIERBILANS
# DOSSIER holds the dictations, DOSSIERBILANS the reports (one subfolder per class).
# Stand-ins: stubs/ served on 127.0.0.1:8000 for the dictée du jour, CUPS-PDF for the printer
# (the PDFs land in ~/PDF). Needs what .ci/run installs.
set -e
cd "$(dirname "$0")"
dossier=$(realpath "$1")
bilans=$(realpath "$2")
dotnet build src/DICTEE.vbproj -nologo -v q
sed -i -e "/name=\"Dossier\"/{n;s#<value>.*</value>#<value>$dossier</value>#}" \
    -e "/name=\"DossierBilans\"/{n;s#<value>.*</value>#<value>$bilans</value>#}" \
    -e "/name=\"AdresseDDJ\"/{n;s#<value>.*</value>#<value>http://127.0.0.1:8000/DDJ/ddj.txt</value>#}" \
    src/bin/Debug/net48/DICTEE.exe.config
pgrep -x cupsd >/dev/null || cupsd
lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd; lpadmin -d PDF; }
python3 -m http.server 8000 --bind 127.0.0.1 --directory stubs >/dev/null 2>&1 &
trap 'kill $!' EXIT
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then
    mono src/bin/Debug/net48/DICTEE.exe
else
    xvfb-run -a mono src/bin/Debug/net48/DICTEE.exe
fi
