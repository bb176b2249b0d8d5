#!/usr/bin/env bash
# Installs on a new Debian machine what MasterEmp needs here: Mono (Windows Forms), MariaDB, Xvfb,
# the SMTP sink (aiosmtpd), CUPS with the PDF printer. Does nothing where all is there.
set -e
pkgs="mono-runtime libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil
 libmono-system-drawing4.0-cil libmono-system-net-http4.0-cil libmono-system-io-compression4.0-cil
 libmono-system-io-compression-filesystem4.0-cil libmono-system-ldap4.0-cil
 libmono-system-xml-linq4.0-cil mono-devel
 mariadb-server xvfb xauth python3-aiosmtpd cups cups-bsd printer-driver-cups-pdf
 poppler-utils ghostscript"
missing=$(for p in $pkgs; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q $missing
fi
