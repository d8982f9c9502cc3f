#!/bin/bash
# Starts Karma (built by the root build) under Mono, as its installer would leave it: the unzip
# folders beside the program and the "Karma Data" folder in the user's documents folder (the home
# folder under Mono).
set -e
here="$(cd "$(dirname "$0")" && pwd)"
program="$here/src/bin/${CONFIGURATION:-Release}/net48"
data="${KARMA_DOCUMENTS:-$HOME}/Karma Data"
for folder in TempUnZip1 TempUnZip2 TempUnZipT TempUnZipSFX; do
    mkdir -p "$program/$folder"
done
# The code names the first three also as TempUnzip…, one folder on Windows' case-blind disks.
for folder in 1 2 T; do
    [ -e "$program/TempUnzip$folder" ] || ln -s "TempUnZip$folder" "$program/TempUnzip$folder"
done
for folder in "Bad Files" "Singer History" Playlists Skins EQs "Singer Lists" "Sound Effects" "Venue Messages" Commands; do
    mkdir -p "$data/$folder"
done
export MONO_IOMAP=all
exec mono "$program/Karma.exe" "$@"
