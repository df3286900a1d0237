#!/usr/bin/env bash
# Builds and starts SeldaNor under Mono (needs DISPLAY and a system tray, e.g. trayer).
set -eu
cd "$(dirname "$0")"
dotnet build src/SeldaNor.vbproj -nologo -v q
export LANG=ko_KR.UTF-8 MONO_IOMAP=all
exec mono src/bin/Debug/net48/SeldaNor.exe
