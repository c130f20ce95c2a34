#!/bin/bash
# Builds and starts Sistema on this machine: under Xvfb when there is no display, in the es_AR locale,
# with run/ as its working folder, and the stand-in server for AFIP and WhatsApp (start/servidor.sh).
set -e
cd "$(dirname "$0")/.."
bash start/setup.sh
dotnet build src/Sistema.vbproj -v q -nologo
bash start/servidor.sh src/bin/Debug/net48/Sistema.exe.config
# A test certificate for the AFIP login where the code looks for it: \\Servidor\AB.Net\certificado.pfx is a file
# name in run/ on Mono.
cert='run/\\Servidor\AB.Net\certificado.pfx'
if [ ! -f "$cert" ]; then
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/C=AR/O=Sistema/CN=sistema/serialNumber=CUIT 20111111112" \
        -keyout run/certificado.key -out run/certificado.crt 2>/dev/null
    openssl pkcs12 -export -in run/certificado.crt -inkey run/certificado.key -out "$cert" -passout pass:CERT_PASSWORD \
        -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1
fi
cd run
export LANG=es_AR.UTF-8
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a -s "-screen 0 1600x1000x24" mono ../src/bin/Debug/net48/Sistema.exe
fi
exec mono ../src/bin/Debug/net48/Sistema.exe
