#!/bin/sh
# Starts SyvoRix under Mono. On the first start it lays out the application folder
# (~/.config/SyvoRix) from the built "AMM Installation" folder, as the Windows installer would.
# The stand-ins for the outside servers (stubs/StandIns) run on 127.0.0.1 while the program runs:
# the web server is the http_proxy, so the program's own web addresses reach it, and the
# program's mail settings (in SyvoRix.exe.config) point at the mail sink, which writes each
# message to ~/SyvoRix-mail.
# STANDINS=0 ./start.sh starts without them: the program then finds no internet connection.
cd "$(dirname "$0")"
BIN=001_SyvoRix/src/bin/Debug/net48
APP="$HOME/.config/SyvoRix"
STANDINS_EXE=stubs/StandIns/bin/Debug/net48/StandIns.exe
WEB_PORT=${WEB_PORT:-8480}
MAIL_PORT=${MAIL_PORT:-2525}
# A Windows profile always has Desktop, Documents, Music and Videos; Mono takes them from the XDG
# user folders (user-dirs.dirs, else ~/Desktop, ~/Music, ~/Videos; its Documents is $HOME).
[ -f "${XDG_CONFIG_HOME:-$HOME/.config}/user-dirs.dirs" ] && . "${XDG_CONFIG_HOME:-$HOME/.config}/user-dirs.dirs"
mkdir -p "${XDG_DESKTOP_DIR:-$HOME/Desktop}" "${XDG_MUSIC_DIR:-$HOME/Music}" "${XDG_VIDEOS_DIR:-$HOME/Videos}"
if [ ! -d "$APP" ]; then
  mkdir -p "$APP/Notes" "$APP/Lyrics" "$APP/Custom DB User Icons" "$APP/amm_help_files"
  cp "$BIN/AMM Installation/amm_main_db.mdb" "$BIN/AMM Installation/amm_custom_db.mdb" "$BIN/AMM Installation/amm_help.htm" "$APP/"
  cp "$BIN/AMM Installation/amm_help_files/"* "$APP/amm_help_files/"
fi
export MONO_IOMAP=all
mono "$STANDINS_EXE" settings "$BIN/SyvoRix.exe" "$MAIL_PORT" >/dev/null
export http_proxy=http://127.0.0.1:$WEB_PORT/
if [ "${STANDINS:-1}" != 0 ]; then
  mono "$STANDINS_EXE" serve "$WEB_PORT" "$MAIL_PORT" "$HOME/SyvoRix-mail" &
  STANDINS_PID=$!
  trap 'kill $STANDINS_PID' EXIT
  trap 'exit 1' INT TERM
fi
# It runs in its own folder, as from its Windows shortcut. Without a display: a virtual one, with
# a window manager, which gives the program's forms the focus (their Activated events drive the
# start-up).
cd "$BIN"
if [ -z "$DISPLAY" ]; then
  xvfb-run -a -s "-screen 0 1280x1024x24" sh -c 'metacity >/dev/null 2>&1 & sleep 1; mono "$0" "$@"' SyvoRix.exe "$@"
else
  mono SyvoRix.exe "$@"
fi
