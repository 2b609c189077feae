#!/usr/bin/env bash
# Builds QuabeTro and starts it under Mono, with the stand-ins (stubs/) and the database that the
# SQL Server stand-in reads: $QUABETRO_DB_DIR/quabetro.db (the run/ folder by default), made from
# src/Schema.sql and stubs/Sample_Data.sql when it is missing. The program's working folder is
# run/ too, where a stand-in C: drive ("C:\C2C\...") goes.
set -e
top=$(cd "$(dirname "$0")" && pwd)
dotnet build "$top/src/QuabeTro.vbproj" -v q -nologo
export QUABETRO_DB_DIR=${QUABETRO_DB_DIR:-$top/run}
mkdir -p "$QUABETRO_DB_DIR" "$top/run"
[ -f "$QUABETRO_DB_DIR/quabetro.db" ] || cat "$top/src/Schema.sql" "$top/stubs/Sample_Data.sql" | sqlite3 "$QUABETRO_DB_DIR/quabetro.db"
cd "$top/run"
exec mono "$top/src/bin/Debug/net48/QuabeTro.exe" "$@"
