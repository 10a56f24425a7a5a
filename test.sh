#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb, faketime, gcc), builds everything, and runs all tests on
# Mono under a virtual display, with the web stand-in as the program's proxy. The last line reads
# "N passed, N failed".
set -eu
root=$(cd "$(dirname "$0")" && pwd)

missing=()
command -v mono >/dev/null || missing+=(mono-devel)
[ -e /usr/lib/mono/4.5/System.Windows.Forms.dll ] || missing+=(libmono-system-windows-forms4.0-cil)
command -v xvfb-run >/dev/null || missing+=(xvfb xauth)
command -v faketime >/dev/null || missing+=(faketime)
command -v gcc >/dev/null || missing+=(gcc)
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
fi

dotnet build "$root/tests/Yookoo.Tests/Yookoo.Tests.vbproj" -nologo -v q -clp:ErrorsOnly

port=$(python3 -c 'import socket; s = socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])')
python3 "$root/stubs/web/server.py" "$port" 2>/dev/null &
server=$!
scratch=$(mktemp -d)
trap 'kill $server; rm -rf "$scratch"' EXIT

# The log lands in the current folder, so the tests run from a scratch one. The clock is fixed
# inside the hours that the parental limits restrict, which only their test turns on.
cd "$scratch"
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
http_proxy=http://127.0.0.1:$port xvfb-run -a faketime -f '@2026-01-01 06:30:00' \
    mono "$runner" "$root/tests/Yookoo.Tests/bin/Debug/net48/Yookoo.Tests.dll" -noshadow -parallel none -xml results.xml || true

python3 - results.xml <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    runs = ET.parse(sys.argv[1]).getroot().findall('assembly')
except (OSError, ET.ParseError):
    runs = []
total = sum(int(a.get('total', 0)) for a in runs)
failed = sum(int(a.get('failed', 0)) + int(a.get('errors', 0)) for a in runs)
print('%d passed, %d failed' % (total - failed - sum(int(a.get('skipped', 0)) for a in runs), failed))
sys.exit(1 if failed or not total else 0)
PY
