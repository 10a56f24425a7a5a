#!/usr/bin/env bash
# Builds the player and starts it, with the web stand-in as its proxy, from a scratch folder (the
# log folder lands there), under xvfb-run when no display is set.
set -eu
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/Alsazo/Alsazo.vbproj" -nologo -v q -clp:ErrorsOnly

port=$(python3 -c 'import socket; s = socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])')
python3 "$root/stubs/web/server.py" "$port" 2>/dev/null &
server=$!
trap 'kill $server' EXIT

mkdir -p "${YOOKOO_HOME:-$HOME/yookoo}"
cd "${YOOKOO_HOME:-$HOME/yookoo}"
display=()
[ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
http_proxy=http://127.0.0.1:$port "${display[@]}" mono "$root/Alsazo/bin/Debug/net48/Alsazo.exe" "$@"
