#!/bin/bash
# Sets up Firebird, the two databases and the PDF printer, builds the program and starts it.
set -e
cd "$(dirname "$0")"
command -v mono >/dev/null || { apt-get update -qq; DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete >/dev/null; }
db/setup.sh
dotnet build -nologo -v q src/TaxiManagementSystem.vbproj
MONO_IOMAP=all exec mono src/bin/Debug/net48/TaxiManagementSystem.exe
