#!/bin/sh
# Starts one of the two programs as a user starts it: ./try.sh main, or ./try.sh starter.
# It runs under Xvfb on display :77 (1280x1024) with MONO_IOMAP=all; the keys and the value that
# every Windows has (the Run keys, and "Common Startup" naming /tmp/gsc/Startup) are made in Mono's
# registry under /tmp/gsc; the stand-in site and mail server (stubs/site) listens on 127.0.0.1,
# reached through http_proxy and through set.ini's SmtpServer and SmtpPort. Xvfb runs with -noreset, as
# every program's start opens and closes the display once before its real connection.
set -e
cd "$(dirname "$0")"
[ -f "bin/Gold! SC_Starter.exe" ] && [ -f stubs/site/bin/Debug/net48/Site.exe ] || dotnet build tests
place=/tmp/gsc
machine="$place/registry/LocalMachine/software/microsoft/windows/currentversion"
mkdir -p "$place/Startup" "$machine/run" "$machine/explorer/shell folders" \
    "$place/home/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"
[ -f "$machine/explorer/shell folders/values.xml" ] ||
    printf '<values>\n<value name="Common Startup" type="string">%s</value>\n</values>\n' "$place/Startup" \
        > "$machine/explorer/shell folders/values.xml"
if ! grep -qs SmtpServer bin/set.ini; then
    grep -qs '^\[General\]' bin/set.ini || printf '[General]\n' >> bin/set.ini
    sed -i 's/^\[General\]$/[General]\nSmtpServer=127.0.0.1\nSmtpPort=2525/' bin/set.ini
fi
pgrep -f "Site.exe 8080" >/dev/null || (mono stubs/site/bin/Debug/net48/Site.exe 8080 2525 > "$place/site.log" 2>&1 &)
pgrep -f "Xvfb :77" >/dev/null || (Xvfb :77 -screen 0 1280x1024x24 -noreset > /dev/null 2>&1 &)
sleep 1
program="Gold! StartupControl.exe"
[ "$1" = starter ] && program="Gold! SC_Starter.exe"
cd bin
exec env DISPLAY=:77 HOME="$place/home" MONO_IOMAP=all MONO_REGISTRY_PATH="$place/registry" \
    http_proxy=http://127.0.0.1:8080 mono "$program"
