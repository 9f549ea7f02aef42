#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono and Xvfb with the Shift_JIS locale.
set -o pipefail
cd "$(dirname "$0")"
dotnet build EPDWAP.Tests.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
out=bin/Debug/net48
export LANG=ja_JP.SJIS MONO_IOMAP=all
xvfb-run -a mono "$out/xunit.console.exe" "$out/EPDWAP.Tests.dll" -noappdomain -parallel none "$@" | tee "$out/xunit.log"
rc=$?
awk -F'[:,] *' '/Total:/ {for (i=1;i<NF;i++) v[$i]=$(i+1); printf "%d passed, %d failed\n", v["Total"]-v["Failed"]-v["Errors"]-v["Skipped"], v["Failed"]+v["Errors"]}' "$out/xunit.log"
exit $rc
