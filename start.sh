#!/bin/bash
# Builds the program and starts it from a run folder laid out as the code expects:
# run/bin (working folder), run/Database and run/CRReports beside it, run/Server with the .mdb files.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/OverTimeNET.vbproj -c Release -o run/bin
mkdir -p run/Database run/CRReports run/Server run/Server/Import run/Server/Backup run/Backup run/Scarico run/Dos/Personal run/Dos/Program
# The report files (placeholders for the layouts; the report stand-in reads their parameter lines).
cp src/CRReports/*.rpt run/CRReports/
# The databases are made from the schema that ships with the program when they are missing.
for schema in src/Database/*.sql; do
  name=$(basename "$schema" .sql)
  dir=run/Server; [ "$name" = DBStampa ] && dir=run/Database
  [ -f "$dir/$name.mdb" ] || python3 -c 'import sqlite3,sys; c=sqlite3.connect(sys.argv[1]); c.executescript(open(sys.argv[2]).read()); c.close()' "$dir/$name.mdb" "$schema"
done
export MONO_IOMAP=all
# The program was written for Italian regional settings (dates dd/MM/yyyy, decimal comma).
export LANG=it_IT.UTF-8
cd run/bin
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a mono OverTimeNET.exe "$@"
else
  exec mono OverTimeNET.exe "$@"
fi
