#!/bin/sh
# Builds the program, installs its data files where it reads them (as its installer would) and
# starts it, with the stand-in for its web site (stubs/ElefirSite) and the PDF printer
# (printer.sh). Needs a display; without one: xvfb-run -a ./start.sh
set -e
cd "$(dirname "$0")"
dotnet build src/ElefirEN.vbproj -nologo -v q
mkdir -p /usr/share/Elefir-EN/data
cp -r src/data/. /usr/share/Elefir-EN/data/
. stubs/ElefirSite/site.sh
. ./printer.sh
export MONO_IOMAP=all
mono src/bin/Debug/net48/ElefirEN.exe
