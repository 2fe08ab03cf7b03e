#!/usr/bin/env bash
# Installs what the site, its build and its tests need from Debian's packages (the .NET SDK, which
# builds it, is on the machine already): Mono with ASP.NET and the SQLite provider, the FastCGI
# host, nginx, the sqlite3 shell and curl.
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq mono-runtime mono-devel libmono-system-web4.0-cil libmono-system-web-extensions4.0-cil \
    libmono-sqlite4.0-cil mono-fastcgi-server4 nginx-light sqlite3 curl > /dev/null
