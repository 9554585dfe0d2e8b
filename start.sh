#!/usr/bin/env bash
# Builds and starts the program in the foreground with its stand-ins: the lamp on COM4
# (stubs/lamp, whose output shows what the lamp receives) and the speech recognizer, which hears
# each line typed here (stubs/Speech). It uses the desktop's display, or Xvfb where there is none.
set -e
cd "$(dirname "$0")"
dotnet build src
out=src/bin/Debug/net48
python3 stubs/lamp/lamp.py "$out" &
trap 'kill $!' EXIT
until [ -e "$out/COM4" ]; do sleep 0.1; done
display=
[ -n "${DISPLAY:-}" ] || display="xvfb-run -a"
cd "$out"
MONO_IOMAP=all LD_PRELOAD="$OLDPWD/stubs/lamp/ptyshim.so" $display mono WindowsApplication1.exe
