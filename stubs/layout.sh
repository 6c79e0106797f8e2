#!/bin/bash
# Builds the launcher and lays out a stand-in installation in the folder given ($1): the build
# output, the folders StartScreen checks, the steam_api.dll marker, the stand-in tool program as
# each executable the launcher starts, the host and .bat stand-ins, and the registry values the
# installer, the Visual C++ runtime and Steam would have written (under $1/home and $1/registry,
# see start.sh).
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
dest=$(mkdir -p "$1" && cd "$1" && pwd)
dotnet build "$root/src/Launcher.vbproj" -c Release -nologo -v q -clp:ErrorsOnly >&2
dotnet build "$root/stubs/StandIn/StandIn.vbproj" -c Release -nologo -v q -clp:ErrorsOnly >&2
cp -r "$root"/src/bin/Release/net48/. "$dest"
# Windows paths ignore case and Mono's MONO_IOMAP does not: each folder is made as StartScreen
# lists it, with a link for every other spelling that the launcher uses.
for f in addonbuilder audio bankrev binarize binmake cameraretarget cfgconvert cfgconvertfilechng docs dssignfile fbxtortm \
         filebank fonttotga fsmeditor gameupdater imagetopaa libs logs objectbuilder patches publisher renderworlds \
         terrainbuilder terrainprocessor texview2 ModHashCalculator workdrive internal steam hostbin; do mkdir -p "$dest/$f"; done
for f in AddonBuilder Audio bankRev Binarize BinMake CfgConvert cfgConvert CfgConvertFilechng DSSignFile FBXToRTM FileBank \
         FontToTga FontToTGA imageToPAA imageToPaa Logs ObjectBuilder Publisher TerrainBuilder TerrainProcessor TexView2 \
         FSMEditor GameUpdater; do [ -e "$dest/$f" ] || ln -s "${f,,}" "$dest/$f"; done
touch "$dest/steam_api.dll"
tool="$root/stubs/StandIn/bin/Release/net48/StandIn.exe"
for e in AddonBuilder/AddonBuilder ObjectBuilder/ObjectBuilder objectbuilder/objectbuilder TerrainBuilder/TerrainBuilder \
         terrainbuilder/terrainbuilder Publisher/Publisher bankRev/bankRevGUI imageToPAA/imageToPAAGUI FBXToRTM/FBXToRTMGUI \
         FontToTGA/FontToTGAGUI CfgConvert/CfgConvertGUI FileBank/FileBankGUI DSSignFile/DSUtils Audio/WAVToLIPGUI \
         Audio/WAVToWSSGUI Audio/WSSDecoderGUI workdrive/workdrive patches/buldozer_x64 starter TerrainProcessor/TerrainProcessor \
         TexView2/TexView2 FSMEditor/FSMEditor GameUpdater/GameUpdater ModHashCalculator/ModHashCalculator steam/steam \
         steam/Steam; do cp "$tool" "$dest/$e.exe"; done
for e in hostbin/cmd.exe hostbin/cmd hostbin/explorer Arma3Tools_diag_retail.bat mapfolders.bat internal/runOnStartup.bat \
         internal/runOnDemand.bat; do cp "$root/stubs/host-standin.sh" "$dest/$e"; chmod +x "$dest/$e"; done
# A value is seeded only where it is missing: those the launcher wrote (the licence consent, the
# one-time patch mark) stay from one start to the next.
reg() {
  mkdir -p "$1"; [ -e "$1/values.xml" ] || printf '<values>\n</values>\n' > "$1/values.xml"
  grep -q "name=\"$2\"" "$1/values.xml" || sed -i "s|</values>|<value name=\"$2\"\ntype=\"string\">$3</value>\n</values>|" "$1/values.xml"
}
reg "$dest/home/.mono/registry/CurrentUser/software/bohemia interactive/arma 3 tools" version 1.0
reg "$dest/registry/LocalMachine/software/valve/steam" InstallPath "$dest/steam"
reg "$dest/registry/LocalMachine/software/microsoft/visualstudio/11.0/vc/runtimes/x86" Version v11.0.61030.00
