#!/bin/bash
# Prepares this machine for Sistema: the es_AR locale and a PDF printer (CUPS + cups-pdf) as the default printer.
if ! locale -a 2>/dev/null | grep -qi '^es_AR.utf8$'; then
    sed -i 's/^# *es_AR.UTF-8/es_AR.UTF-8/' /etc/locale.gen 2>/dev/null && locale-gen >/dev/null 2>&1 || true
fi
if command -v cupsd >/dev/null; then
    pgrep -x cupsd >/dev/null || cupsd
    for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.5; done
    if ! lpstat -p PDF >/dev/null 2>&1; then
        lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
    fi
    lpadmin -d PDF
fi
