#!/usr/bin/env bash
# Builds everything, starts the stand-ins and starts the program on the current DISPLAY, pointed
# at the web-service stand-in through the URL setting of its exe config.
set -euo pipefail
cd "$(dirname "$0")/.."

dotnet build RalbeTix.sln -nologo -v q
stubs/start.sh

bin=RalbeTix/bin/Debug/net48
sed -i "s|<value>[^<]*integration.asmx</value>|<value>http://127.0.0.1:${WS_PORT:-8077}/integration.asmx</value>|" "$bin/RalbeTix.exe.config"
MONO_IOMAP=all exec mono "$bin/RalbeTix.exe"
