#!/usr/bin/env bash
# Makes a server folder the programs start from:  data/make-server.sh DIR
# - CONFIG.MDB, EvtaVan.MDB, Dati.mdb: SQLite files made from schema.sql and start.sql (existing ones are replaced);
# - a blank placeholder image under each name the code opens from the folder ("ICO\x" and "ico\x": Mono maps no
#   paths, so the backslash is part of the file name);
# - c:\GEstionale.INI (a file of that name in DIR; GESCADENZE reads it from its current folder);
# - the Mono registry values HKCU\Software\EVTAVAN\Config (DIRSERVER, UTENTE, LOCALDIR) that MyGeconnect reads.
# Needs sqlite3, and ImageMagick's convert or python3.
set -eu
[ $# -eq 1 ] || { echo "usage: $0 DIR" >&2; exit 2; }
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$1"
dir=$(cd "$1" && pwd)/
cd "$dir"

for db in CONFIG.MDB EvtaVan.MDB Dati.mdb; do
    rm -f "$db"
    { cat "$here/schema.sql"
      echo ".parameter init"
      echo "INSERT INTO temp.sqlite_parameters (key, value) VALUES ('@dir', '${dir//\'/\'\'}');"
      cat "$here/start.sql"; } | sqlite3 -bail "$db"
done

# blank NAME FORMAT: a transparent (BMP, JPG: white) image; gecontrolpanel.png is an opaque rectangle
# inside a transparent margin, the shape the control panel takes.
blank() {
    if command -v convert >/dev/null; then
        case $1 in
            *gecontrolpanel.png) convert -size 202x483 xc:none -fill SteelBlue -draw "rectangle 4,4 197,478" png32:blank.tmp ;;
            *.bmp) convert -size 16x16 xc:white bmp3:blank.tmp ;;
            *.jpg) convert -size 16x16 xc:white jpg:blank.tmp ;;
            *) convert -size 16x16 xc:none "$2:blank.tmp" ;;
        esac
    else
        python3 - "$2" "$1" <<'EOF'
import struct, sys, zlib
fmt, name = sys.argv[1], sys.argv[2]
def png(w, h, m):
    rows = b"".join(b"\0" + b"".join(b"\x46\x82\xb4\xff" if m <= x < w - m and m <= y < h - m else b"\0\0\0\0"
                                     for x in range(w)) for y in range(h))
    chunk = lambda t, d: struct.pack(">I", len(d)) + t + d + struct.pack(">I", zlib.crc32(t + d))
    return (b"\x89PNG\r\n\x1a\n" + chunk(b"IHDR", struct.pack(">IIBBBBB", w, h, 8, 6, 0, 0, 0))
            + chunk(b"IDAT", zlib.compress(rows)) + chunk(b"IEND", b""))
dib = lambda h, bpp, size: struct.pack("<IiiHHIIiiII", 40, 16, h, 1, bpp, 0, size, 0, 0, 0, 0)
if fmt == "bmp":
    data = b"BM" + struct.pack("<IHHI", 54 + 768, 0, 0, 54) + dib(16, 24, 768) + b"\xff" * 768
elif fmt == "ico":
    img = dib(32, 32, 1024 + 64) + b"\0" * 1024 + b"\xff" * 64
    data = struct.pack("<HHH", 0, 1, 1) + struct.pack("<BBBBHHII", 16, 16, 0, 0, 1, 32, len(img), 22) + img
else:  # png; a jpg gets PNG content too, which System.Drawing recognises by its signature
    data = png(202, 483, 4) if name.endswith("gecontrolpanel.png") else png(16, 16, 16)
open("blank.tmp", "wb").write(data)
EOF
    fi
    mv blank.tmp "$1"
}
for name in panelbotminus.bmp panelbotclose.bmp graphbar.png categorie.png fornitori32.png graph32.png \
            calendario32.png Settimana.ico scadenze.png orologio.ico gecontrolpanel.png Logo.jpg ricerca.png \
            fine.png registra.png nuovo.png cancella.png stampa.png esci.ico anteprima.ico; do
    for prefix in 'ICO\' 'ico\'; do
        blank "$prefix$name" "${name##*.}"
    done
done

# DirLocale, user, company ("01 name"), DirImmagini, DirMaster, DirServer, DirFoto
printf '%s\n' "$dir" ADMIN "01 DITTA 01" "$dir" "$dir" "$dir" "$dir" > 'c:\GEstionale.INI'

# Mono keeps HKEY_CURRENT_USER\Software\EVTAVAN\Config in this file (key names lowercased).
reg="$HOME/.mono/registry/CurrentUser/software/evtavan/config"
mkdir -p "$reg"
xml=$(printf '%s' "$dir" | sed -e 's/&/\&amp;/g' -e 's/</\&lt;/g' -e 's/>/\&gt;/g' -e "s/'/\&apos;/g" -e 's/"/\&quot;/g')
cat > "$reg/values.xml" <<EOF
<values>
<value name="DIRSERVER"
type="string">$xml</value>
<value name="UTENTE"
type="string">ADMIN</value>
<value name="LOCALDIR"
type="string">$xml</value>
</values>
EOF
echo "server folder $dir ready (user ADMIN, password admin, company 01)"
