#!/bin/bash
# Builds the whole site into web/bin: the solution (the parts, the stand-ins, the build tools; the
# master page's string resource is made by 005's build), then the precompiled-site markers
# (web/bin/*.compiled) for the compiled pages that are in the build.
set -e
cd "$(dirname "$0")"
if [ -f facturas.slnx ]; then
    dotnet build facturas.slnx "$@"
elif [ -f facturas.sln ]; then
    dotnet build facturas.sln "$@"
else
    for p in stubs/AjaxControlToolkit/AjaxControlToolkit.vbproj 001_part/src/App.vbproj 006_ASP/src/App.vbproj \
             005_ASP/src/App.vbproj 003_ASP/src/App.vbproj; do
        dotnet build "$p" "$@"
    done
fi
dotnet build tools/CompiledMarkers/CompiledMarkers.vbproj
mono tools/CompiledMarkers/bin/CompiledMarkers.exe web/bin tools/compiled-pages.txt
