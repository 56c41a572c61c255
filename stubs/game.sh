#!/bin/sh
# Stands in for the game's exe (gta3.exe, gta-vc.exe or gta_sa.exe). Copy it into a game folder
# under that name; when started it appends "<name> started in <working folder>" to started.txt
# beside itself, then ends.
echo "$(basename "$0") started in $(pwd)" >> "$(dirname "$0")/started.txt"
