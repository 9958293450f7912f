#!/bin/sh
# Installs what SyvoRix needs on Debian (as root, or with sudo), starts a PDF printer, builds it,
# and registers the stand-ins in stubs/ the way their Windows installers would.
set -e
cd "$(dirname "$0")"
if [ "$(id -u)" = 0 ]; then SUDO=; else SUDO=sudo; fi
$SUDO apt-get update -qq
DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq mono-devel libmono-system-windows-forms4.0-cil \
  libmono-sqlite4.0-cil sqlite3 xvfb xauth metacity cups printer-driver-cups-pdf >/dev/null
# A printer: CUPS (there is no service manager, so the scheduler is started here unless it runs)
# with a PDF queue as the default.
if ! lpstat -r 2>/dev/null | grep -q "scheduler is running"; then
  $SUDO cupsd
  for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "scheduler is running" && break; sleep 1; done
fi
$SUDO lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
$SUDO lpadmin -d PDF
dotnet build stubs/StandIns/StandIns.vbproj -v q -nologo
dotnet build 001_SyvoRix/src/SyvoRix.vbproj -v q -nologo
$SUDO mono stubs/StandIns/bin/Debug/net48/StandIns.exe register
