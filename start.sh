#!/usr/bin/env bash
# Builds EPDWAP and starts it under Mono with the Shift_JIS locale (on $DISPLAY, or under Xvfb when there is none).
cd "$(dirname "$0")/src" || exit 1
dotnet build EPDWAP.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
export LANG=ja_JP.SJIS MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono bin/Debug/net48/EPDWAP.exe; else exec xvfb-run -a mono bin/Debug/net48/EPDWAP.exe; fi
