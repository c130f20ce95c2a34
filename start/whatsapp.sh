#!/bin/bash
# Builds and runs the whatsapp program (whatsapp/whatsapp.vbproj, src/whatsapp.vb) against the stand-in server.
set -e
cd "$(dirname "$0")/.."
dotnet build whatsapp/whatsapp.vbproj -v q -nologo
bash start/servidor.sh whatsapp/bin/Debug/net48/whatsapp.exe.config
export LANG=es_AR.UTF-8
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a mono whatsapp/bin/Debug/net48/whatsapp.exe
fi
exec mono whatsapp/bin/Debug/net48/whatsapp.exe
