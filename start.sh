#!/usr/bin/env bash
# Starts lannoNo under Mono with the arguments given (see README.md).
set -euo pipefail
cd "$(dirname "$0")"
exe=src/bin/Debug/net48/lannoNo.exe
[ -f "$exe" ] || dotnet build src/lannoNo.vbproj -nologo -v q >&2
export MONO_IOMAP=all LANG=en_IN.UTF-8
exec mono "$exe" "$@"
