#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth >/dev/null
fi
# The printer stand-in (a CUPS PDF printer), so that print previews and page setup have a printer.
./printer.sh
dotnet build tests/H30Test.Tests.vbproj -clp:ErrorsOnly -v q -nologo
export LANG=de_DE.UTF-8 MONO_IOMAP=all
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
log=$(mktemp)
# A path of the program into End ends the process with code 0 before the summary: that fails too.
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/H30Test.Tests.dll -parallel none -noshadow "$@" 2>&1 | tee "$log" | grep -v "Gtk-WARNING\|fallback 'C' locale"
grep -q "Errors: 0, Failed: 0" "$log"
