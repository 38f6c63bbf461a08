#!/usr/bin/env bash
# Builds TaB and runs its tests under Mono, on a virtual display.
set -eu
cd "$(dirname "$0")/.."
. stubs/env.sh
xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests
