#!/bin/sh
# Lays out a stand-in install of the game in the folder DIR: the stand-in JK.EXE and the folders
# named after DIR (TODOATC_SP, TODOATC_MP, Documentation/TODOATC, as asked), and registers DIR
# as "Install Path" in Mono's registry under $MONO_REGISTRY_PATH.
# Usage: MONO_REGISTRY_PATH=REG stubs/make-install.sh DIR [FOLDER ...]
set -e
dir=$(mkdir -p "$1" && cd "$1" && pwd)
shift
cp "$(dirname "$0")/JK.EXE" "$dir/"
for folder in "$@"; do mkdir -p "$dir/$folder"; done
key="${MONO_REGISTRY_PATH:?names no registry folder}/LocalMachine/software/lucasarts entertainment company/jediknight/v1.0"
mkdir -p "$key"
echo "<values><value name=\"Install Path\" type=\"string\">$dir</value></values>" > "$key/values.xml"
