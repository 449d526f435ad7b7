#!/bin/bash
# Starts the wizard beside its stand-ins (README): builds the SafeSign stand-in (stubs/SafeSign) and
# serves it as SafeSign32.exe and SafeSign64.exe from 127.0.0.1 with Python's http.server, points
# tmp, programfiles and the download address (repositorio) at folders of this machine under run/,
# and runs the wizard, under Xvfb where there is no display. "./run.sh test" runs the tests instead.
set -e
cd "$(dirname "$0")"
run=$PWD/run
port=${PORT:-8765}
dotnet build stubs/SafeSign -c Release -o "$run/stub" -v q -nologo
mkdir -p "$run/www/repositorio/downloads" "$run/tmp"
rm -rf "$run/programfiles" && mkdir "$run/programfiles"
for bits in 32 64; do cp "$run/stub/SafeSign.exe" "$run/www/repositorio/downloads/SafeSign$bits.exe"; done
python3 -m http.server "$port" --bind 127.0.0.1 --directory "$run/www" > "$run/server.log" 2>&1 &
trap "kill $!" EXIT
export tmp=$run/tmp programfiles=$run/programfiles MONO_IOMAP=all repositorio=http://127.0.0.1:$port/repositorio/downloads/
xvfb=; [ -n "$DISPLAY" ] || xvfb="xvfb-run -a"
if [ "$1" = test ]; then
  dotnet build tests -c Release -v q -nologo
  cd "$run" && $xvfb mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" ../tests/bin/Release/net48/CALTEVIK.Tests.dll -parallel none
else
  dotnet build src -c Release -v q -nologo
  cd "$run" && $xvfb mono ../src/bin/Release/net48/CALTEVIK.exe
fi
