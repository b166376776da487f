#!/bin/bash
# Starts FreeScheduler.exe or AutoUpdate.exe from bin/ (build first: ./test.sh) under Mono, in Xvfb
# where no display is set, with MONO_IOMAP=all and stubs/bin on PATH.
# First it starts the update server of stubs/ on 127.0.0.1:18930 and points the UpdateServer
# setting of both programs there; the server stops once neither program of bin/ runs (each starts
# the other).   Usage: ./start.sh FreeScheduler|AutoUpdate
set -u
# With no display, the whole start runs in one Xvfb, kept until neither program runs (xvfb-run
# ends its Xvfb when its own child ends, and each program ends once it has started the other).
[ -n "${DISPLAY:-}" ] || exec xvfb-run -a -s "-screen 0 1280x1024x24" "$0" "$@"
cd "$(dirname "$0")"
root="$PWD"; prog="${1:-FreeScheduler}"
# Windows always has the Run key that the options screen reads; Mono's registry starts empty.
mkdir -p ~/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run
export MONO_IOMAP=all PATH="$root/stubs/bin:$PATH"
stubs/update-server/serve.sh "$root/bin" 18930 >/dev/null 2>&1 & server=$!
trap 'kill $server' EXIT
sed -i 's|key="UpdateServer" value="[^"]*"|key="UpdateServer" value="http://127.0.0.1:18930/"|' bin/AutoUpdate.exe.config bin/FreeScheduler.exe.config
sleep 1
cd bin
mono "$prog.exe"
while pgrep -f "$root/bin/(AutoUpdate|FreeScheduler)\.exe" >/dev/null; do sleep 1; done
