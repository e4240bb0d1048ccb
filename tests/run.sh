#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono and Xvfb.
set -e
BUILD_ARGS=(${TESTS_BUILD_ARGS:-})
cd "$(dirname "$0")/.."
root=$(pwd)
bash stubs/native/build.sh >/dev/null
sh stubs/sound/build.sh >/dev/null
for p in radio web; do flock /tmp/ftdx-build.lock dotnet build -nologo -v q stubs/$p/$p.vbproj -c Release -o stubs/$p/bin >/dev/null; done
out=$(realpath -m "${TESTS_OUT:-tests/bin}")
flock /tmp/ftdx-build.lock dotnet build -nologo -v q tests/FTdx101CATsplitter.Tests/FTdx101CATsplitter.Tests.vbproj -c Release -o "$out" "${BUILD_ARGS[@]}" > "$out.log" 2>&1 || { grep -E " error " "$out.log" | sort -u; exit 1; }
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe)
export HOME=$(mktemp -d) MONO_IOMAP=all
export PATH="$root/stubs/bin:$PATH"
export LD_LIBRARY_PATH="$root/stubs/sound/out" LD_PRELOAD="$root/stubs/native/libkernel32.so:$root/stubs/native/libptymodem.so"
export PTY_MODEM_LOG="$out/modem.log"   # DTR/RTS changes of the pseudo-terminals (PTT tests)
set +e
# Mono's X11 driver can hang in a window's first paint (XIfEvent); a run with no results in 10 minutes
# is ended and run again, at most 3 times. Mono may also hang on exit after the results are written.
for attempt in 1 2 3; do
  rm -f "$out/results.xml"
  timeout 600 xvfb-run -a -s "-screen 0 1600x1000x24" mono --debug "$runner" "$out/FTdx101CATsplitter.Tests.dll" -noappdomain -parallel none -xml "$out/results.xml" "$@" &
  runner_pid=$!
  while kill -0 $runner_pid 2>/dev/null && [ ! -s "$out/results.xml" ]; do sleep 2; done
  for i in $(seq 30); do kill -0 $runner_pid 2>/dev/null && sleep 1; done
  kill -0 $runner_pid 2>/dev/null && pkill -KILL -P $runner_pid && kill -KILL $runner_pid
  wait $runner_pid
  pkill -KILL -f "$out/FTdx101CATsplitter.Tests.dll"
  pkill -f "radio.exe /tmp/radio" ; pkill -f "socat pty,raw,echo=0,link=${TEST_TTY:-/dev/ttyUSB}"
  [ -s "$out/results.xml" ] && break
  echo "no results: run again"
done
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as E
a = E.parse(sys.argv[1]).getroot().find('assembly')
failed = int(a.get('failed')) + int(a.get('errors') or 0)
print(f"{int(a.get('passed'))} passed, {failed} failed, {int(a.get('skipped'))} skipped")
sys.exit(1 if failed or int(a.get('total')) == 0 else 0)
PY
