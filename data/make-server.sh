#!/usr/bin/env bash
# Makes a server folder the programs start from:  data/make-server.sh DIR
# - CONFIG.MDB, EvtaVan.MDB, Dati.mdb: SQLite files made from schema.sql and start.sql (existing ones are replaced);
# - a blank placeholder image under each name the code opens from the folder ("ICO\x" and "ico\x": Mono maps no
#   paths, so the backslash is part of the file name);
# - c:\GEstionale.INI (a file of that name in DIR; GESCADENZE reads it from its current folder);
# - the Mono registry values HKCU\Software\EVTAVAN\Config (DIRSERVER, UTENTE, LOCALDIR) that MyGeconnect reads;
# - the built programs the suite starts from the folder: GeScadenze.exe and the updater's stand-in GeUpdateSystem.exe.
# Needs sqlite3 and ImageMagick's convert.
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

# blank NAME: a transparent (BMP, JPG: white) image; gecontrolpanel.png is an opaque rectangle
# inside a transparent margin, the shape the control panel takes.
blank() {
    case $1 in
        *gecontrolpanel.png) convert -size 202x483 xc:none -fill SteelBlue -draw "rectangle 4,4 197,478" "png32:$1" ;;
        *.bmp) convert -size 16x16 xc:white "bmp3:$1" ;;
        *.jpg) convert -size 16x16 xc:white "jpg:$1" ;;
        *) convert -size 16x16 xc:none "$1" ;;
    esac
}
for name in panelbotminus.bmp panelbotclose.bmp graphbar.png categorie.png fornitori32.png graph32.png \
            calendario32.png Settimana.ico scadenze.png orologio.ico gecontrolpanel.png Logo.jpg ricerca.png \
            fine.png registra.png nuovo.png cancella.png stampa.png esci.ico anteprima.ico; do
    blank "ICO\\$name"
    cp "ICO\\$name" "ico\\$name"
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
# the programs the suite starts from the server folder, when they are built (./test.sh first): GeScadenze.exe with its
# libraries and config (FormSCADENZE's BotGestione) and the updater's stand-in GeUpdateSystem.exe (the panel's ButtUpdate)
for part in GESCADENZE GeUpdateSystem; do
    if [ -d "$here/../bin/$part" ]; then cp "$here/../bin/$part"/* "$dir"; fi
done

echo "server folder $dir ready (user ADMIN, password admin, company 01)"
