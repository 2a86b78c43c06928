#!/bin/bash
# Builds the program and starts it from a run folder laid out as the code expects:
# run/bin (working folder), run/Database and run/CRReports beside it, run/Server with the .mdb files.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/OverTimeNET.vbproj -c Release -o run/bin
mkdir -p run/Database run/CRReports run/Server run/Server/Import run/Backup run/Scarico
export MONO_IOMAP=all
cd run/bin
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a mono OverTimeNET.exe "$@"
else
  exec mono OverTimeNET.exe "$@"
fi
