#!/usr/bin/env bash
# Starts the program here: builds it and its stand-ins, starts the stand-in radio on a pseudo-terminal
# pair, points fileini.ini's CAT port at it, and runs the program under Mono (Xvfb when there is no display).
# Usage: ./start.sh [radio model ID, default 0681]
set -e
cd "$(dirname "$0")"
root=$(pwd)
bash stubs/native/build.sh >/dev/null
sh stubs/sound/build.sh >/dev/null
dotnet build -nologo -v q stubs/radio/radio.vbproj -c Release -o stubs/radio/bin >/dev/null
dotnet build -nologo -v q src/FTdx101CATsplitter.vbproj -c Release -o out >/dev/null
# The program end is linked as /dev/ttyUSB0 so that SerialPort.GetPortNames lists it in the CAT port combo.
socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=/tmp/ttyCAT & socat_pid=$!
sleep 1
mono stubs/radio/bin/radio.exe /tmp/ttyCAT "${1:-0681}" /tmp/radio.state & radio_pid=$!
trap 'kill $radio_pid $socat_pid 2>/dev/null' EXIT
cfg="$HOME/ftdx101cfg"; mkdir -p "$cfg"
python3 - "$cfg/fileini.ini" <<'PY'
import sys, os, re
p = sys.argv[1]; s = open(p).read() if os.path.exists(p) else ''
if re.search(r'(?im)^\[COM1-YAESU\]', s):
    s = re.sub(r'(?ims)(^\[COM1-YAESU\][^\[]*?)^COM1=[^\r\n]*\r?\n?', r'\1', s)
    s = re.sub(r'(?im)^(\[COM1-YAESU\]\r?\n)', r'\1COM1=/dev/ttyUSB0\r\n', s)
else:
    s += '[COM1-YAESU]\r\nCOM1=/dev/ttyUSB0\r\n'
open(p, 'w').write(s)
PY
export MONO_IOMAP=all LD_LIBRARY_PATH="$root/stubs/sound/out" PATH="$root/stubs/bin:$PATH"
export LD_PRELOAD="$root/stubs/native/libkernel32.so:$root/stubs/native/libptymodem.so"
run=(); [ -n "$DISPLAY" ] || run=(xvfb-run -a -s "-screen 0 1600x1000x24")
"${run[@]}" mono out/FTdx101CATsplitter.exe
