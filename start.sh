#!/usr/bin/env bash
# Starts the program from the checkout's root, which holds RalvovanData: installs what is missing,
# builds, and runs it under Mono (under Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
. .ci/install
dotnet build src -c Release -nologo -v q
# At the first start the sample data set is the one remembered, so it opens without a dialog.
[ -f LastFile.txt ] || echo sample > LastFile.txt
cmd=(mono src/bin/Release/net48/Ralvovan.exe)
[ -n "${DISPLAY:-}" ] || cmd=(xvfb-run -a -s "-screen 0 1280x1024x24" "${cmd[@]}")
MONO_IOMAP=all exec "${cmd[@]}"
