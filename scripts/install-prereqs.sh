#!/usr/bin/env bash
# Installs what a new Debian machine with the dotnet SDK lacks to build, run and test workQ.
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq mono-complete >/dev/null
