#!/bin/bash
# Seeds the registry key the program reads (HKLM\SOFTWARE\DRVS) into Mono's machine registry.
# Usage: run/seed-registry.sh PROGRAM_DIR [FORMAT_DIR]
#   PROGRAM_DIR  folder holding ZalleTia.exe ("Program Directory")
#   FORMAT_DIR   folder for format files ("Format File Path"); default PROGRAM_DIR/FormatFiles
# Also makes PROGRAM_DIR/User Data, where New DB and Save DB make each database's folder, with
# the folders of the two databases that ship (WIAData, LXData), so that Open DB offers them.
# Mono keeps HKLM under /etc/mono/registry/LocalMachine (or $MONO_REGISTRY_PATH/LocalMachine),
# one lower-case folder per key, each with a values.xml.
set -e
[ -n "$1" ] || { echo "usage: $0 PROGRAM_DIR [FORMAT_DIR]" >&2; exit 2; }
prog=$(cd "$1" && pwd)/
fmt=${2:-$prog/FormatFiles}
mkdir -p "$fmt" "${prog}User Data/WIAData" "${prog}User Data/LXData"
fmt=$(cd "$fmt" && pwd)/
esc() { local s=${1//&/"&amp;"}; s=${s//</"&lt;"}; printf '%s' "${s//>/"&gt;"}"; }
key=${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/software/drvs
template=$(dirname "$0")/../001_ZalleTia/src/Config/registry/values.xml
mkdir -p "$key"
xml=$(<"$template")
xml=${xml//@PROGRAM_DIR@/"$(esc "$prog")"}
xml=${xml//@FORMAT_DIR@/"$(esc "$fmt")"}
printf '%s\n' "$xml" > "$key/values.xml"
echo "seeded $key/values.xml: Program Directory=$prog Format File Path=$fmt"
