#!/bin/bash
# Installs what is needed, builds easystock2022 and runs its tests, on Xvfb where there is no screen.
set -e
cd "$(dirname "$0")"
bash setup.sh
if [ -z "$DISPLAY" ]; then
    for n in $(seq 90 120); do [ -e /tmp/.X$n-lock ] || break; done
    Xvfb :$n -screen 0 1280x800x24 > /dev/null 2>&1 &
    XVFB=$!
    trap 'kill $XVFB' EXIT
    export DISPLAY=:$n
    sleep 1
fi
# Text reaches the database through unixODBC as UTF-8, which needs a UTF-8 locale.
export LC_ALL=C.UTF-8
MONO_IOMAP=all dotnet test tests/easystock2022.Tests
