#!/bin/bash
# Stand-in for the web browser, which this machine lacks: start/sistema.sh names it in BROWSER, so the addresses
# that Sistema opens (xdg-open) are appended to run/navegador.log instead of being shown.
mkdir -p "$(dirname "$0")/../run"
echo "$1" >> "$(dirname "$0")/../run/navegador.log"
