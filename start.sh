#!/usr/bin/env bash
# Starts Fast Replace under Mono, in its output folder as a shortcut's "start in" does, with the
# update-site stand-in (stubs/UpdateSite) serving stubs/UpdateSite/site, or the folder given as $1,
# reached through http_proxy. Under its own Xvfb when no display is set.
set -e
here=$(cd "$(dirname "$0")" && pwd)
site=$(cd "${1:-$here/stubs/UpdateSite/site}" && pwd)
port=${UPDATE_SITE_PORT:-8931}
dotnet build "$here/src/FastReplace.vbproj" -nologo -v q
dotnet build "$here/stubs/UpdateSite/UpdateSite.vbproj" -nologo -v q
mono "$here/stubs/UpdateSite/bin/Debug/net48/UpdateSite.exe" "$site" "$port" &
pids=$!
trap 'kill $pids' EXIT
until (exec 3<>/dev/tcp/127.0.0.1/$port) 2>/dev/null; do sleep 0.1; done
if [ -z "$DISPLAY" ]; then
    n=90; while [ -e /tmp/.X$n-lock ]; do n=$((n + 1)); done
    Xvfb :$n -screen 0 1024x768x24 & pids="$pids $!"
    export DISPLAY=:$n
    until [ -e /tmp/.X11-unix/X$n ]; do sleep 0.1; done
    echo "No display was set: Fast Replace runs on Xvfb display :$n"
fi
cd "$here/src/bin/Debug/net48"
http_proxy=http://127.0.0.1:$port MONO_IOMAP=all mono FastReplace.exe
