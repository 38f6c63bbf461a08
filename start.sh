#!/usr/bin/env bash
# Builds TaB and the node stand-in and joins them by a pty pair that stands in for the serial
# cable (TaB's end is /dev/ttyS90). TaB starts from its output folder, on this desktop or, with
# none, on a virtual one; the node stand-in runs with its console in this terminal (Ctrl-D ends
# it). Optional argument: the node's version, default 21.
set -eu
cd "$(dirname "$0")"
dotnet build src -nologo -v q
dotnet build stubs/Node -nologo -v q
. stubs/env.sh
socat pty,raw,echo=0,link=/dev/ttyS90 pty,raw,echo=0,link=/tmp/tab-node &
pids=$!
trap 'kill $pids 2>/dev/null' EXIT
while [ ! -e /tmp/tab-node ]; do sleep 0.1; done
(cd src/bin/Debug/net48
 if [ -n "${DISPLAY:-}" ]; then exec mono TaB.exe; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono TaB.exe; fi) &
pids="$pids $!"
mono stubs/Node/bin/Debug/net48/Node.exe /tmp/tab-node "${1:-21}"
