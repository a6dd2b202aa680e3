#!/usr/bin/env bash
# Starts RenteDex with a form's name: Mylist, Form_LiveVid, Form_Radio or Form_Status (the default),
# after building what has changed, with the stand-ins of stubs/ and under Xvfb where no display is set.
set -e
cd "$(dirname "$0")"
dotnet build -c Release -v q --nologo src
dotnet build -c Release -v q --nologo stubs
. stubs/standins.sh
exec mono src/bin/Release/net48/RenteDex.exe "$@"
