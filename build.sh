#!/bin/bash
# Builds the whole site into web/bin: the site's scripts from the npm registry (package.json) into
# web/Scripts under the names the master page references, the solution (the parts, the stand-ins,
# the build tools; the master page's string resource is made by 005's build), then the
# precompiled-site markers (web/bin/*.compiled) for the compiled pages that are in the build.
set -e
cd "$(dirname "$0")"
npm ci --silent --no-audit --no-fund
cp node_modules/jquery/dist/jquery.js web/Scripts/jquery.js
cp node_modules/jquery-ui-dist/jquery-ui.min.js web/Scripts/jquery-ui-1.8.15.custom.min.js
cp node_modules/datatables/media/js/jquery.dataTables.min.js web/Scripts/jquery.dataTables.min.js
cp node_modules/fancybox/dist/js/jquery.fancybox.js web/Scripts/jquery.fancybox-1.3.4.js
cp node_modules/jquery.maskedinput/src/jquery.maskedinput.js web/Scripts/jquery.maskedinput-1.2.2.min.js
dotnet build facturas.slnx "$@"
dotnet build tools/CompiledMarkers/CompiledMarkers.vbproj
mono tools/CompiledMarkers/bin/CompiledMarkers.exe web/bin tools/compiled-pages.txt
