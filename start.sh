#!/usr/bin/env bash
# Builds the program and the stand-ins, lays out in run/ what the installer would lay out on the machine,
# starts the activation server stand-in (once) and then the program under Mono, in run/.
set -e
cd "$(dirname "$0")"
for project in src/ACTIVELOCK.vbproj stubs/Intelligentlock/Intelligentlock.vbproj stubs/ActivationServer/ActivationServer.vbproj; do
  dotnet build "$project" -nologo -v q
done
loc='run/C:\ProgramData\MireDor\IntelligentLock\loc\'
mkdir -p run/registry "/Program Files/MireDor/IntelligentLock"
cp stubs/Intelligentlock/bin/Debug/net48/Intelligentlock.exe "/Program Files/MireDor/IntelligentLock/Intelligentlock.exe"
# Mono finds the program there and hands the path as written to the mono it starts, which opens it in the working folder.
ln -sf "/Program Files/MireDor/IntelligentLock/Intelligentlock.exe" 'run/C:\Program Files\MireDor\IntelligentLock\Intelligentlock.exe'
[ -e "${loc}pa.P CELL" ] || cp "src/loc/pa.P CELL" "${loc}pa.P CELL"
[ -e run/activation.data ] || cp stubs/ActivationServer/activation.data run/activation.data
if ! (exec 3<>/dev/tcp/127.0.0.1/1533) 2>/dev/null; then
  nohup mono stubs/ActivationServer/bin/Debug/net48/ActivationServer.exe run/activation.data > run/activation-server.log 2>&1 &
  sleep 2
fi
cd run
MONO_REGISTRY_PATH="$PWD/registry" exec mono ../src/bin/Debug/net48/ACTIVELOCK.exe
