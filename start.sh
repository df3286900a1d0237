#!/usr/bin/env bash
# Builds SeldaNor and its stand-ins, starts the report-center stand-in (stubs/ReportCenter) on
# 127.0.0.1, points the program's server list at it, and starts the program under Mono with the
# stand-in browser engine (stubs/BrowserEngine) and Windows calls (stubs/user32).
# Needs DISPLAY and a system tray (e.g. trayer). Settings, all optional:
#   SELDANOR_PORT      the stand-in's port (8765)
#   SELDANOR_DATA      the stand-in's data folder, where reports arrive (~/.local/share/SeldaNor/ReportCenter)
#   SELDANOR_IDENTITY  the identity the stand-in's identity check answers, as name-1-number;
#                      set it empty for a failing check
set -eu
cd "$(dirname "$0")"
dotnet build src/SeldaNor.vbproj -nologo -v q
dotnet build stubs/ReportCenter/ReportCenter.vbproj -nologo -v q
dotnet build stubs/BrowserEngine/BrowserEngine.vbproj -nologo -v q
gcc -shared -fPIC -o src/bin/Debug/net48/libuser32.so stubs/user32/user32.c -lX11 -lXtst
port="${SELDANOR_PORT:-8765}"
data="${SELDANOR_DATA:-$HOME/.local/share/SeldaNor/ReportCenter}"
mono stubs/ReportCenter/bin/Debug/net48/ReportCenter.exe "$port" "$data" "${SELDANOR_IDENTITY-홍길동-1-1234567890123}" &
stub=$!
trap 'kill $stub' EXIT
until (echo > "/dev/tcp/127.0.0.1/$port") 2>/dev/null; do sleep 0.2; done
app=src/bin/Debug/net48
sed -i "s|<value>[^<]*server[^<]*\.txt</value>|<value>http://127.0.0.1:$port/ibb/server.txt</value>|" "$app/SeldaNor.exe.config"
export LANG=ko_KR.UTF-8 MONO_IOMAP=all MONO_BROWSER_ENGINE=webkit MONO_PATH="$PWD/stubs/BrowserEngine/bin/Debug/net48"
mono "$app/SeldaNor.exe"
