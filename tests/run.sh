#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono and Xvfb with the Shift_JIS locale.
set -o pipefail
cd "$(dirname "$0")"
dotnet build EPDWAP.Tests.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
out=bin/Debug/net48
export LANG=ja_JP.SJIS MONO_IOMAP=all
xvfb-run -a mono "$out/xunit.console.exe" "$out/EPDWAP.Tests.dll" -noappdomain -parallel none "$@" | tee "$out/xunit.log"
rc=$?
sum=$(grep -E "Total: [0-9]+" "$out/xunit.log" | tail -1)
n() { echo "$sum" | sed -nE "s/.*$1: ([0-9]+).*/\1/p"; }
echo "$(( $(n Total) - $(n Failed) - $(n Errors) - $(n Skipped) )) passed, $(( $(n Failed) + $(n Errors) )) failed"
exit $rc
