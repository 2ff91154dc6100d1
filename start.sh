#!/usr/bin/env bash
# Builds the program and the stand-in soldat.exe, and starts the program under Mono on a scratch
# copy of the stand-in game folder stubs/soldat, so that runs never change the repository.
# GAME_DIR names the scratch folder (default src/bin/soldat-game, which git ignores).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src -v q -nologo
dotnet build stubs/game -v q -nologo
game="${GAME_DIR:-$PWD/src/bin/soldat-game}"
settings=src/bin/Debug/net48/loadersettings.ini
if [ ! -d "$game" ]; then
  cp -r stubs/soldat "$game"
  cp stubs/game/bin/Debug/net48/soldat.exe "$game/"
  # A new scratch folder is saved as the game folder, unless loadersettings.ini names one already.
  [ -f "$settings" ] || printf '[Settings]\nSoldat Folder=%s/\n' "$game" > "$settings"
fi
MONO_IOMAP=all exec mono src/bin/Debug/net48/WindowsApplication1.exe
