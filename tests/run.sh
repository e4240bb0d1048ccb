#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono and Xvfb.
set -e
BUILD_ARGS=(${TESTS_BUILD_ARGS:-})
cd "$(dirname "$0")/.."
root=$(pwd)
bash stubs/native/build.sh >/dev/null
sh stubs/sound/build.sh >/dev/null
for p in radio web; do dotnet build -nologo -v q stubs/$p/$p.vbproj -c Release -o stubs/$p/bin >/dev/null; done
dotnet build -nologo -v q tests/FTdx101CATsplitter.Tests/FTdx101CATsplitter.Tests.vbproj -c Release -o tests/bin "${BUILD_ARGS[@]}" > tests/build.log 2>&1 || { grep -E " error " tests/build.log | sort -u; exit 1; }
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe)
export HOME=$(mktemp -d) MONO_IOMAP=all
export LD_LIBRARY_PATH="$root/stubs/sound/out" LD_PRELOAD="$root/stubs/native/libkernel32.so:$root/stubs/native/libptymodem.so"
set +e
xvfb-run -a -s "-screen 0 1600x1000x24" mono --debug "$runner" tests/bin/FTdx101CATsplitter.Tests.dll -noappdomain -parallel none -xml tests/bin/results.xml "$@"
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as E
a=E.parse('tests/bin/results.xml').getroot().find('assembly')
print(f"{int(a.get('passed'))} passed, {int(a.get('failed'))+int(a.get('errors') or 0)} failed, {int(a.get('skipped'))} skipped")
PY
exit $rc
