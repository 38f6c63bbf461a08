#!/usr/bin/env bash
# Builds TaB and runs its tests under Mono, on a virtual display, with a pty pair for the line:
# TaB opens /dev/ttyS91, the tests play the node on /tmp/tab-test-node.
set -eu
cd "$(dirname "$0")/.."
. stubs/env.sh
socat pty,raw,echo=0,link=/dev/ttyS91 pty,raw,echo=0,link=/tmp/tab-test-node &
trap 'kill $!' EXIT
xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests
