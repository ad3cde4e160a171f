#!/usr/bin/env bash
# Builds the program and the ERP stand-in, registers the stand-in with its sample mandant
# (stubs/BpNT/Beispiel) in Mono's registry and starts Sahne under Mono.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build src/Sahne.vbproj -nologo -v q
dotnet build stubs/BpNT/Registrieren/Registrieren.vbproj -nologo -v q
mono stubs/BpNT/Registrieren/bin/Debug/Registrieren.exe stubs/BpNT/Beispiel
cd src/bin/Debug
MONO_IOMAP=all LANG=de_DE.UTF-8 LC_ALL=de_DE.UTF-8 exec mono Sahne.exe "$@"
