#!/bin/sh
# Starts SyvoRix under Mono. On the first start it lays out the application folder
# (~/.config/SyvoRix) from the built "AMM Installation" folder, as the Windows installer would.
cd "$(dirname "$0")"
BIN=001_SyvoRix/src/bin/Debug/net48
APP="$HOME/.config/SyvoRix"
if [ ! -d "$APP" ]; then
  mkdir -p "$APP/Notes" "$APP/Lyrics" "$APP/Custom DB User Icons" "$APP/amm_help_files"
  cp "$BIN/AMM Installation/amm_main_db.mdb" "$BIN/AMM Installation/amm_custom_db.mdb" "$BIN/AMM Installation/amm_help.htm" "$APP/"
  cp "$BIN/AMM Installation/amm_help_files/"* "$APP/amm_help_files/"
fi
export MONO_IOMAP=all
# Without a display: a virtual one, with a window manager, which gives the program's forms the
# focus (their Activated events drive the start-up).
if [ -z "$DISPLAY" ]; then
  exec xvfb-run -a -s "-screen 0 1280x1024x24" sh -c 'metacity >/dev/null 2>&1 & sleep 1; mono "$0" "$@"' "$BIN/SyvoRix.exe" "$@"
fi
exec mono "$BIN/SyvoRix.exe" "$@"
