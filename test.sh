#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs every test under Mono.
# Needs an X display (DISPLAY); the tests keep their registry in a temporary HOME.
set -eu
cd "$(dirname "$0")"
dotnet build tests/SeldaNor.Tests.vbproj -nologo -v q
gcc -shared -fPIC -o tests/bin/Debug/net48/libuser32.so stubs/user32/user32.c -lX11 -lXtst
RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export LANG=ko_KR.UTF-8 MONO_IOMAP=all HOME="$(mktemp -d)" MONO_BROWSER_ENGINE=webkit MONO_PATH="$PWD/stubs/BrowserEngine/bin/Debug/net48"
status=0
mono "$RUNNER" tests/bin/Debug/net48/SeldaNor.Tests.dll -noshadow | tee "$HOME/xunit.log" || status=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$HOME/xunit.log" |
  awk '{ printf "%d passed, %d failed, %d skipped\n", $1-$2-$3-$4, $2+$3, $4 }'
exit $status
