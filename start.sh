#!/bin/sh
# Builds and starts VR.exe or SpotterConfig.exe in a stand-in game folder, run/game, which is
# copied from stubs/game on the first start (git ignores run/), with the stand-in programs of
# stubs/programs where the settings program looks for them.
#   ./start.sh vr [VR arguments]     VR.exe in run/game/SpotterAddon/VR, phrases on standard input
#   ./start.sh config                SpotterConfig.exe in run/game/SpotterConfig
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all DISPLAY="${DISPLAY:-:99}" PATH="$PWD/run/programs:$PATH"
dotnet build -nologo -v q 001_VR/src/VR.vbproj >&2
dotnet build -nologo -v q 002_SpotterConfig/src/SpotterConfig.vbproj >&2
[ -d run/game ] || { mkdir -p run; cp -r stubs/game run/game; }
mkdir -p run/programs run/game/Pilfius run/game/SpotterAddon/VR run/game/SpotterConfig
cp stubs/programs/iexplore run/programs/
cp stubs/programs/AudioFiles.exe run/game/SpotterAddon/
cp 'stubs/programs/Pilfius!.exe' run/game/Pilfius/
# Copies replace files rather than write into them, so a running VR.exe is left as it is.
# grammars.xml and the command list beside VR.exe are VR's data: copied once, then kept.
for f in 001_VR/src/bin/Debug/net48/*; do
    [ "${f##*/}" = grammars.xml ] && [ -e run/game/SpotterAddon/VR/grammars.xml ] || cp -r --remove-destination "$f" run/game/SpotterAddon/VR/
done
[ -e run/game/SpotterAddon/VR/SpotterCommand.lcl ] || cp run/game/SpotterAddon/SpotterCommand.lcl run/game/SpotterAddon/VR/
cp -r --remove-destination 002_SpotterConfig/src/bin/Debug/net48/. run/game/SpotterConfig/
case "$1" in
vr) shift; cd run/game/SpotterAddon/VR; exec mono VR.exe "$@" ;;
config) cd run/game/SpotterConfig; exec mono SpotterConfig.exe ;;
*) echo "usage: $0 vr [testmode] [-list:\"file\"] | $0 config" >&2; exit 2 ;;
esac
