#!/usr/bin/env bash
# Installs (Debian) and registers what the migrator, its stand-ins and its tests need. Safe to run twice.
set -euo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq --no-install-recommends mono-runtime libmono-system-windows-forms4.0-cil \
  libmono-system-data4.0-cil libmono-sqlite4.0-cil mono-devel libmono-system-xml-linq4.0-cil \
  libmono-system-runtime-serialization4.0-cil libmono-system-data-datasetextensions4.0-cil \
  libmono-system-configuration4.0-cil libmono-system-net-http4.0-cil libmono-system-runtime4.0-cil \
  libmono-system-componentmodel-dataannotations4.0-cil libmono-system-transactions4.0-cil \
  libmono-system-numerics4.0-cil libmono-system-xml4.0-cil ca-certificates-mono \
  xvfb xauth unixodbc unixodbc-dev odbc-mdbtools mdbtools gcc libc6-dev dpkg-dev >/dev/null

# The Access ODBC stand-in: mdbtools' driver behind the shim accessodbc.c, under Access's driver name.
odbc="/usr/lib/$(dpkg-architecture -qDEB_HOST_MULTIARCH)/odbc"
gcc -shared -fPIC -O2 -o "$odbc/libaccessodbc.so" accessodbc.c -DMDBODBCW="\"$odbc/libmdbodbcW.so\"" \
  -Wl,--no-as-needed -L"$odbc" -l:libmdbodbcW.so -Wl,-rpath,"$odbc" -ldl
printf '[Microsoft Access Driver (*.mdb)]\nDescription=mdbtools behind stubs/accessodbc.c\nDriver=%s\nFileUsage=1\n' \
  "$odbc/libaccessodbc.so" > /tmp/accessodbc.ini
odbcinst -u -d -n "Microsoft Access Driver (*.mdb)" >/dev/null 2>&1 || true
odbcinst -i -d -f /tmp/accessodbc.ini >/dev/null
