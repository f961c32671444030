#!/usr/bin/env bash
# Installs what a new Debian machine with the dotnet SDK lacks to build, run and test workQ.
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq mono-complete nginx mono-fastcgi-server4 curl postgresql >/dev/null
# Azure storage emulator for part 003's tests (3.37 needs Node 22); moto_server (S3) comes with the machine image.
[ -x /opt/workq/azurite/node_modules/.bin/azurite ] || npm install --silent --prefix /opt/workq/azurite azurite@3.35.0 >/dev/null
command -v moto_server >/dev/null || pip install -q 'moto[server]'
