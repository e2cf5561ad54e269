#!/usr/bin/env bash
# Starts lannoNo under Mono with the arguments given (see README.md), with the stand-in web service
# of stubs/PmsServer on 127.0.0.1:18731 (started here unless it already runs, stopped when the
# program ends; its data in $PMS_SERVER_DATA, default ~/.lannoNo/server). With the plain command
# line "<company connection string>" <registration no>, a company file named by its Data Source
# that does not exist yet is made from stubs/pms-company.sql. Installs what this machine lacks
# (Debian, as test.sh does), builds both each time, and runs under xvfb-run when there is no display.
set -uo pipefail
cd "$(dirname "$0")"
need=()
for pair in mono:mono-complete sqlite3:sqlite3 $([ -n "${DISPLAY:-}" ] || echo xvfb-run:xvfb xauth:xauth); do
  command -v "${pair%%:*}" >/dev/null 2>&1 || need+=("${pair#*:}")
done
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq >&2
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null || exit 1
fi
exe=src/bin/Debug/net48/lannoNo.exe
server=stubs/PmsServer/bin/Debug/net48/PmsServer.exe
dotnet build src/lannoNo.vbproj -nologo -v q >&2 || exit 1
dotnet build stubs/PmsServer/PmsServer.vbproj -nologo -v q >&2 || exit 1
if [ $# -ge 1 ]; then
  company="$(sed -nE 's/.*Data Source=([^;]*).*/\1/ip' <<<"$1" | tr '\\' '/')"
  if [ -n "$company" ] && [ ! -e "$company" ]; then
    mkdir -p "$(dirname "$company")"
    sqlite3 "$company" < stubs/pms-company.sql
  fi
fi
data="${PMS_SERVER_DATA:-$HOME/.lannoNo/server}"
if ! (exec 3<>/dev/tcp/127.0.0.1/18731) 2>/dev/null; then
  mkdir -p "$data"
  mono "$server" 18731 "$data" >>"$data/server.log" 2>&1 &
  server_pid=$!
  trap 'kill $server_pid 2>/dev/null' EXIT
  for _ in $(seq 1 100); do (exec 3<>/dev/tcp/127.0.0.1/18731) 2>/dev/null && break; sleep 0.1; done
fi
export MONO_IOMAP=all LANG=en_IN.UTF-8 http_proxy=http://127.0.0.1:18731 no_proxy=
if [ -n "${DISPLAY:-}" ]; then mono "$exe" "$@"; else xvfb-run -a mono "$exe" "$@"; fi
