#!/usr/bin/env bash
# Starts what the program and the tests need: MariaDB with the project's databases (loaded once),
# the registry key, and the SQL Server stand-in on 127.0.0.1:14330. Safe to run again.
# Usage: run/services.sh PROGRAM_DIR [--reload]   (--reload loads the databases afresh)
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/database/start-mariadb.sh" $2
# The database server reads the import's format files itself, so they go where its user can read them.
fmt=/tmp/ZalleTia/FormatFiles
mkdir -p "$fmt" && cp "$root"/data/FormatFiles/*.fmt "$fmt"/ && chmod -R a+rX /tmp/ZalleTia
bash "$root/run/seed-registry.sh" "$1" "$fmt" >/dev/null
if ! (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null; then
  nohup mono "$root/stubs/SqlServer/bin/Debug/net48/SqlServerStandIn.exe" >/tmp/SqlServerStandIn.log 2>&1 &
  for i in $(seq 1 50); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
fi
