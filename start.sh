#!/usr/bin/env bash
# Builds the program, starts MariaDB, the registry key and the SQL Server stand-in, then the program.
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/WIALX.slnx" -nologo -v q
out=$root/001_ZalleTia/src/bin/Debug/net48
bash "$root/run/services.sh" "$out"
cd "$out"
MONO_IOMAP=all exec mono ZalleTia.exe
