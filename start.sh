#!/usr/bin/env bash
# Builds TaB and starts it from its output folder, on this desktop or, with none, on a virtual one.
set -eu
cd "$(dirname "$0")"
dotnet build src -nologo -v q
. stubs/env.sh
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then mono TaB.exe; else xvfb-run -a -s "-screen 0 1280x1024x24" mono TaB.exe; fi
