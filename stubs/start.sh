#!/usr/bin/env bash
# Start command: does for this machine what a Windows desktop provides, starts the stand-ins,
# then runs the program under Mono. Run from anywhere: bash stubs/start.sh
set -eu
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/src/prayer.vbproj" -nologo -v q
dotnet build "$root/stubs/UpdateServer/UpdateServer.vbproj" -nologo -v q

# A display: Xvfb where none is set, and a tray host so the tray icon can be seen and clicked.
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x800x24 >/dev/null 2>&1 & sleep 2; }
fi
pgrep -x trayer >/dev/null || { trayer --edge top --align left --widthtype pixel --width 100 --heighttype pixel --height 24 >/dev/null 2>&1 & sleep 1; }

# Mono's registry: the user's start-up key a Windows machine always has, and the Flash player's
# key as its installer writes it, here for the Flash stand-in.
mkdir -p ~/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run
flash=/etc/mono/registry/LocalMachine/software/macromedia/flashplayer
mkdir -p "$flash"
[ -f "$flash/values.xml" ] || printf '<values>\n<value name="CurrentVersion"\ntype="string">32,0,0,465</value>\n</values>\n' > "$flash/values.xml"

# The update server stand-in answers for www.appmaker.example on this machine.
grep -q "www.appmaker.example" /etc/hosts || echo "127.0.0.1 www.appmaker.example" >> /etc/hosts
pgrep -f UpdateServer.exe >/dev/null || { mono "$root/stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe" >/tmp/update-server.log 2>&1 & }

cd "$root/src/bin/Debug/net48"
MONO_IOMAP=all exec mono prayer.exe
