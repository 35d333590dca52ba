#!/usr/bin/env bash
# Builds every part and lays the programs out in out/ as the code expects them:
# out/Runner.exe, out/Playlists/ and the main program with its helpers in out/Data/.
set -e
cd "$(dirname "$0")"
for project in \
    001_ConsoleApplication1/src/ConsoleApplication1.csproj \
    002_ConsoleApplication1/src/ConsoleApplication1.vbproj \
    003_My/src/App.vbproj \
    004_Runner/src/Runner.vbproj \
    005_WindowsApplication1/src/WindowsApplication1.vbproj \
    stubs/Packager/Packager.vbproj; do
    dotnet build "$project" -nologo -v q
done
mkdir -p out/Playlists
# The player templates and hih.swf: blank placeholders for the Flash player art (stubs/Data).
cp -r stubs/Data/. out/Data/
