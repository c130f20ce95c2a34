#!/bin/bash
# Builds and starts Sistema on this machine: under Xvfb when there is no display, in the es_AR locale,
# with run/ as its working folder.
set -e
cd "$(dirname "$0")/.."
bash start/setup.sh
dotnet build src/Sistema.vbproj -v q -nologo
mkdir -p run
cd run
export LANG=es_AR.UTF-8
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a -s "-screen 0 1280x800x24" mono ../src/bin/Debug/net48/Sistema.exe
fi
exec mono ../src/bin/Debug/net48/Sistema.exe
