#!/usr/bin/env bash
# Installs what is missing, builds, and runs the tests beside the player stand-in (see README.md).
set -euo pipefail
cd "$(dirname "$0")"
need=""
for p in mono-complete xvfb xauth gcc util-linux; do dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q $need
fi
dotnet build src/SpecialControllerModel.vbproj
stubs/run.sh dotnet test tests/SpecialControllerModel.Tests.vbproj
