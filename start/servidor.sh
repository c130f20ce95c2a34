#!/bin/bash
# Starts the stand-in for AFIP's and WhatsApp's servers (stubs/Servidor) on 127.0.0.1:$SISTEMA_PUERTO (8150)
# unless it is already answering there, and points the settings of the given .exe.config files at it.
# Its log: run/servidor.log.
cd "$(dirname "$0")/.."
PUERTO=${SISTEMA_PUERTO:-8150}
dotnet build stubs/Servidor/Servidor.vbproj -v q -nologo >/dev/null
mkdir -p run
if ! (echo > /dev/tcp/127.0.0.1/$PUERTO) 2>/dev/null; then
    nohup mono stubs/Servidor/bin/Debug/net48/Servidor.exe $PUERTO TU_TOKEN_DE_ACCESO > run/servidor.log 2>&1 &
    for i in $(seq 1 20); do (echo > /dev/tcp/127.0.0.1/$PUERTO) 2>/dev/null && break; sleep 0.5; done
fi
for config in "$@"; do
    sed -i -E "s#https://(wsaa|wswhomo|servicios1)\.afip\.gov\.ar/|https://graph\.facebook\.com/|http://127\.0\.0\.1:[0-9]+/#http://127.0.0.1:$PUERTO/#" "$config"
done
