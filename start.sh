#!/usr/bin/env bash
# Starts lannoNo under Mono with the arguments given (see README.md). With the plain command line
# "<company connection string>" <registration no>, a company file named by its Data Source that
# does not exist yet is made from stubs/pms-company.sql.
set -euo pipefail
cd "$(dirname "$0")"
exe=src/bin/Debug/net48/lannoNo.exe
[ -f "$exe" ] || dotnet build src/lannoNo.vbproj -nologo -v q >&2
if [ $# -ge 1 ]; then
  company="$(sed -nE 's/.*Data Source=([^;]*).*/\1/ip' <<<"$1" | tr '\\' '/')"
  if [ -n "$company" ] && [ ! -e "$company" ]; then
    mkdir -p "$(dirname "$company")"
    sqlite3 "$company" < stubs/pms-company.sql
  fi
fi
export MONO_IOMAP=all LANG=en_IN.UTF-8
exec mono "$exe" "$@"
