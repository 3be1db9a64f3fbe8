#!/bin/bash
# Builds the whole site into web/bin: the solution (the parts, the stand-ins, the build tools; the
# master page's string resource is made by 005's build), then the precompiled-site markers
# (web/bin/*.compiled) for the compiled pages that are in the build.
set -e
cd "$(dirname "$0")"
dotnet build facturas.slnx "$@"
dotnet build tools/CompiledMarkers/CompiledMarkers.vbproj
mono tools/CompiledMarkers/bin/CompiledMarkers.exe web/bin tools/compiled-pages.txt
