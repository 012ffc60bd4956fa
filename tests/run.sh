#!/usr/bin/env bash
# Installs the Debian packages that are missing, builds, and runs the tests with Mono under Xvfb,
# with a HOME of their own (Mono keeps user settings and its registry there).
set -euo pipefail
cd "$(dirname "$0")/.."
packages="mono-devel libmono-system-windows-forms4.0-cil libgdiplus xvfb xauth fonts-wqy-zenhei fonts-arphic-uming"
missing=$(for p in $packages; do dpkg-query -W -f '${Status}' "$p" 2>/dev/null | grep -q "ok installed" || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi
dotnet build tests/EvreRen.Tests.vbproj -nologo
out=tests/bin/Debug/net48
home=$(mktemp -d)
# Xvfb takes a free display itself and writes its number once it accepts connections.
Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp 3>"$home/display" 2>/dev/null &
xvfb=$!
while [ ! -s "$home/display" ]; do kill -0 "$xvfb"; sleep 0.1; done
set +e
# Mono now and then fails to open a display that is up ("Could not open display"); the run is
# tried again then.
for try in 1 2 3; do
    DISPLAY=:$(cat "$home/display") HOME=$home MONO_IOMAP=all PATH="$PWD/stubs/bin:$PATH" FONTCONFIG_FILE="$PWD/stubs/fonts.conf" \
        mono "$out/xunit.console.exe" "$out/EvreRen.Tests.dll" -noappdomain -parallel none 2>&1 | tee "$home/result.txt"
    status=${PIPESTATUS[0]}
    grep -q "Could not open display" "$home/result.txt" || break
done
set -e
kill "$xvfb"
# xunit's summary is "Total: T, Errors: E, Failed: F, Skipped: S"; say it as passed and failed.
set -- $(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$home/result.txt" | tr -cs '0-9' ' ')
[ $# -eq 4 ] && echo "xunit: $(($1 - $2 - $3 - $4)) passed, $(($2 + $3)) failed, $4 skipped"
exit "$status"
