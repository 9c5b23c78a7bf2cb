#!/usr/bin/env bash
# Installs what is missing, builds QualaRen with its tests, and runs them under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
packages="mono-devel libmono-system-windows-forms4.0-cil xvfb xauth"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $packages >/dev/null
fi
dotnet build tests/QualaRen.Tests/QualaRen.Tests.vbproj -nologo -v q
cd tests/QualaRen.Tests/bin/Debug/net48
# The runner runs from here, so Application.StartupPath is the folder that holds QualaRen's Data.
MONO_IOMAP=all timeout 900 xvfb-run -a -s "-screen 0 1400x900x24" \
    mono xunit.console.exe QualaRen.Tests.dll -noappdomain -parallel none | tee runner.log
awk -F'[:,]' '/Total:/ { print "tests: " $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed, " $8 + 0 " skipped" }' runner.log
