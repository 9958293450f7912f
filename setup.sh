#!/bin/sh
# Installs what SyvoRix needs on Debian (as root, or with sudo), builds it, and registers the
# stand-ins in stubs/ the way their Windows installers would.
set -e
cd "$(dirname "$0")"
if [ "$(id -u)" = 0 ]; then SUDO=; else SUDO=sudo; fi
$SUDO apt-get update -qq
DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq mono-devel libmono-system-windows-forms4.0-cil \
  libmono-sqlite4.0-cil sqlite3 xvfb xauth metacity >/dev/null
dotnet build stubs/StandIns/StandIns.vbproj -v q -nologo
dotnet build 001_SyvoRix/src/SyvoRix.vbproj -v q -nologo
$SUDO mono stubs/StandIns/bin/Debug/net48/StandIns.exe register
