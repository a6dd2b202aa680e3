#!/usr/bin/env bash
# Installs what a new Debian 12 machine lacks, builds RenteDex, its stand-ins and its tests, and runs
# the tests on an Xvfb display of their own.
set -e
cd "$(dirname "$0")"
missing=$(for p in mono-devel libmono-system-windows-forms4.0-cil xvfb xdotool; do dpkg -s $p >/dev/null 2>&1 || echo $p; done)
if [ -n "$missing" ]; then
  sudo=$([ "$(id -u)" = 0 ] || echo sudo)
  $sudo apt-get update
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y $missing
fi
dotnet build -c Release --nologo tests
unset DISPLAY
. stubs/standins.sh
trap 'kill $standin_pids 2>/dev/null' EXIT
runner="$(dotnet nuget locals global-packages -l | sed 's/^[^/]*//')xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
mono "$runner" tests/bin/Release/net48/RenteDex.Tests.dll -parallel none
