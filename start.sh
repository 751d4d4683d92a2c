#!/bin/sh
# Starts TimeClock under Mono as a user would, with the stand-ins from stubs/: the NPC stand-in on
# 127.0.0.1 port 21 over the device folder ($NPC_FOLDER, by default ~/NPC, seeded with the demo
# image as FTP_Read.dat when it has none) and the ftp stand-in first on PATH.
cd "$(dirname "$(readlink -f "$0")")" || exit 1
device="${NPC_FOLDER:-$HOME/NPC}"
mkdir -p "$device"
[ -f "$device/FTP_Read.dat" ] || cp src/Resources/DemoSetup.dat "$device/FTP_Read.dat"
mono stubs/npc/bin/Debug/net48/npc.exe 21 "$device" &
npc=$!
trap 'kill $npc' EXIT
export PATH="$PWD/stubs/ftp:$PATH" MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then
    mono src/bin/Debug/net48/TimeClock.exe
else
    xvfb-run -a -s "-screen 0 1280x1024x24" mono src/bin/Debug/net48/TimeClock.exe
fi
