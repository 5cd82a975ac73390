#!/bin/sh
# Builds the launcher and the stand-ins of stubs/, lays out a copy of the stand-in game folder in
# run/ (ignored by git) and starts the launcher there, with that folder as the working directory.
set -e
cd "$(dirname "$0")"
for project in src/STALKERSOUP.vbproj stubs/XR_3DA/XR_3DA.vbproj stubs/patch2/patch2.vbproj stubs/updateSS/updateSS.vbproj; do
    dotnet build -nologo -v quiet "$project"
done
mkdir -p run
cp -r stubs/game/. run/
cp src/bin/Debug/net48/*.exe src/bin/Debug/net48/*.dll src/bin/Debug/net48/*.config stubs/updateSS/bin/Debug/net48/updateSS.exe run/
for bin in bin bin_DX11 bin_DX11_SweetFX; do
    cp stubs/XR_3DA/bin/Debug/net48/XR_3DA.exe stubs/patch2/bin/Debug/net48/patch2.exe run/$bin/
done
cd run
exec mono STALKERSOUP.exe
