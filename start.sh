#!/usr/bin/env bash
# Builds the program if needed and starts it under Mono on the current display.
set -euo pipefail
cd "$(dirname "$0")"
exe=src/bin/Debug/net48/H30Test.exe
if [ ! -f "$exe" ] || [ -n "$(find src -newer "$exe" \( -name '*.vb' -o -name '*.resx' -o -name '*.vbproj' \))" ]; then
  dotnet build src/H30Test.vbproj -clp:ErrorsOnly -v q -nologo
fi
if ! command -v mono >/dev/null; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete >/dev/null
fi
# The printer stand-in (a CUPS PDF printer named PDF) for the program's print jobs.
./printer.sh
export LANG=de_DE.UTF-8 MONO_IOMAP=all
exec mono "$exe" "$@"
