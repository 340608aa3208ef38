#!/bin/sh
# Builds the program and its tests, installs the program's data files, starts the stand-in for
# the program's web site (stubs/ElefirSite) and the PDF printer (printer.sh), and runs the tests
# under Mono on a virtual display.
set -e
cd "$(dirname "$0")"
dotnet build tests/ElefirEN.Tests/ElefirEN.Tests.vbproj -nologo -v q
mkdir -p /usr/share/Elefir-EN/data
cp -r src/data/. /usr/share/Elefir-EN/data/
. stubs/ElefirSite/site.sh
. ./printer.sh
cd tests/ElefirEN.Tests/bin/Debug/net48
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1024x768x24" mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" ElefirEN.Tests.dll -parallel none
