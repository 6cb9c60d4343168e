#!/usr/bin/env bash
# Builds the program and starts it under Mono from the working folder run/ (kept out of git), laid
# out so that MONO_IOMAP=all finds the program's own paths C:\Allstore\... under it.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/WindowsApplication16 -c Release -nologo -v q
out=src/WindowsApplication16/bin/Release/net48
allstore="run/C:/Allstore"
mkdir -p "$allstore/bin"
for file in "$out"/*; do
    # all.dat ships empty; a key the user wrote into the copy stays.
    if [ "$(basename "$file")" != all.dat ] || [ ! -f "$allstore/bin/all.dat" ]; then
        cp -r "$file" "$allstore/bin/"
    fi
done
for db in archivio db2; do
    [ -f "$allstore/$db.mdb" ] || sqlite3 "$allstore/$db.mdb" < "src/WindowsApplication16/$db.sql"
done
cd run
MONO_IOMAP=all exec mono "C:/Allstore/bin/WindowsApplication16.exe"
