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
# Art a Windows installer ships, as blank placeholders: the user guide the console opens, the footer
# image of the HTML logs, and the icons the recall shortcuts use; and the folder of the job logs.
mkdir -p "$INSTLOC/iconfiles" "$INSTLOC/Scheduled/Errorlogs"
python3 - "$INSTLOC" <<'PY'
import struct, sys
d = sys.argv[1]
pdf = b"%PDF-1.4\n1 0 obj<</Type/Catalog/Pages 2 0 R>>endobj 2 0 obj<</Type/Pages/Kids[3 0 R]/Count 1>>endobj 3 0 obj<</Type/Page/Parent 2 0 R/MediaBox[0 0 612 792]>>endobj\ntrailer<</Root 1 0 R>>\n%%EOF\n"
open(d + "/UserGuide.pdf", "wb").write(pdf)
open(d + "/footer.bmp", "wb").write(b"BM" + struct.pack("<IHHIIiiHHIIiiII", 58, 0, 0, 54, 40, 1, 1, 1, 24, 0, 4, 0, 0, 0, 0) + b"\xff\xff\xff\x00")
ico = struct.pack("<HHHBBBBHHII", 0, 1, 1, 1, 1, 0, 0, 1, 32, 48, 22) + struct.pack("<IiiHHIIiiII", 40, 1, 2, 1, 32, 0, 0, 0, 0, 0, 0) + b"\x00" * 8
for name in "ADOBE EXCEL IEXPLORE MSACCESS MSPAINT MSPUB NOTEPAD OUTLOOK POWERPNT WINWORD WINZIP WRITE WinRAR system wmplayer".split():
    open(d + "/iconfiles/" + name + ".ico", "wb").write(ico)
PY
