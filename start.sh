#!/usr/bin/env bash
# Starts the program: Mono where missing, PostgreSQL and the application's databases, a build when
# the sources are newer than the shell, the team site stand-in (in the background, once), then the
# shell signed in as the given user (see stubs/Shell/users.txt). The shell reads its commands from
# standard input.
# Run as root. Usage: ./start.sh USER
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
user=${1:?usage: start.sh USER}
out=$here/stubs/Shell/bin/Debug/net48
site=$here/stubs/SharePointSite/bin/Debug/net48/SharePointSite.exe
site_data=${SITE_DATA:-$HOME/.local/share/orders-app/site}

if ! command -v mono >/dev/null 2>&1; then
    apt-get update >&2
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete >&2
fi
pg_ctlcluster 15 main status >/dev/null 2>&1 || pg_ctlcluster 15 main start >&2
PGOPTIONS="-c client_min_messages=warning" "$here/setup-databases.sh" >&2

if [ ! -f "$out/Shell.exe" ] || [ ! -f "$site" ] || [ -n "$(find "$here" -newer "$out/Shell.exe" -type f \( -name '*.vb' -o -name '*.cs' -o -name '*proj' -o -name '*.lsml' -o -name '*.config' -o -name users.txt \) -not -path '*/bin/*' -not -path '*/obj/*' -print -quit)" ]; then
    dotnet build -nologo -v q "-clp:NoSummary;ErrorsOnly" "$here/stubs/Shell/Shell.csproj" >&2
    dotnet build -nologo -v q "-clp:NoSummary;ErrorsOnly" "$here/stubs/SharePointSite/SharePointSite.csproj" >&2
    touch "$out/Shell.exe"
fi

if ! (exec 3<>/dev/tcp/127.0.0.1/8088) 2>/dev/null; then
    mkdir -p "$site_data"
    nohup mono "$site" port=8088 data="$site_data" >"$site_data/site.log" 2>&1 &
fi

cd "$out"
MONO_IOMAP=all exec mono Shell.exe "$user"
