#!/usr/bin/env bash
# The steps a Windows installer would do, for this machine: the registry value every part reads
# (HKLM\Software\LansaVik\ArchiveManager\InstLoc) and the install folder it names.
# Usage: bash install.sh [install folder]   (default /opt/ArchiveManager)
set -euo pipefail
cd "$(dirname "$0")"
INSTLOC="${1:-/opt/ArchiveManager}"
mkdir -p "$INSTLOC"
csharp -e "var k = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(@\"Software\LansaVik\ArchiveManager\"); k.SetValue(\"InstLoc\", @\"$INSTLOC\"); k.Close();"
# The database files: AMDB1.mdf made afresh from the schema script in the SQL Server stand-in's
# format (SQLite; stubs/sqlserver), and AMDB1_log.ldf (empty: the stand-in keeps no separate log).
rm -f "$INSTLOC/AMDB1.mdf" "$INSTLOC/AMDB1_log.ldf"
sqlite3 "$INSTLOC/AMDB1.mdf" < 002_DBinstall/src/AMDB1.sql
: > "$INSTLOC/AMDB1_log.ldf"
