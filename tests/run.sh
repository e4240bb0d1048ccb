#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono and Xvfb so that each
# start of the program has a Mono process of its own: a test class marked <Trait("Start", "Shared")> (its
# tests share one start) runs in one runner process, every other test in a process of its own.
# bash tests/run.sh [Class | Class.Method ...] runs only those.
set -e
BUILD_ARGS=(${TESTS_BUILD_ARGS:-})
cd "$(dirname "$0")/.."
root=$(pwd)
bash stubs/native/build.sh >/dev/null
sh stubs/sound/build.sh >/dev/null
for p in radio web; do flock /tmp/ftdx-build.lock dotnet build -nologo -v q stubs/$p/$p.vbproj -c Release -o stubs/$p/bin >/dev/null; done
out=$(realpath -m "${TESTS_OUT:-tests/bin}")
mkdir -p "$out"
flock /tmp/ftdx-build.lock dotnet build -nologo -v q tests/FTdx101CATsplitter.Tests/FTdx101CATsplitter.Tests.vbproj -c Release -o "$out" "${BUILD_ARGS[@]}" > "$out.log" 2>&1 || { grep -E " error " "$out.log" | sort -u; exit 1; }
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe)
export HOME=$(mktemp -d) MONO_IOMAP=all
export PATH="$root/stubs/bin:$PATH"
export LD_LIBRARY_PATH="$root/stubs/sound/out" LD_PRELOAD="$root/stubs/native/libkernel32.so:$root/stubs/native/libptymodem.so"
export PTY_MODEM_LOG="$out/modem.log"   # DTR/RTS changes of the pseudo-terminals (PTT tests)
exec xvfb-run -a -s "-screen 0 1600x1000x24" python3 - "$out" "$runner" tests/FTdx101CATsplitter.Tests "$@" <<'PY'
import glob, os, re, signal, subprocess, sys, time, xml.etree.ElementTree as E
out, runner, src, only = sys.argv[1], sys.argv[2], sys.argv[3], sys.argv[4:]
ns = "FTdx101CATsplitter.Tests."
began = time.time()
# Units: (name, runner filter, test names) from the <Fact> methods of each class in the test sources.
units = []
for f in sorted(glob.glob(src + "/*.vb")):
    for attrs, cls, body in re.findall(r'((?:^<[^\n]*>\s*\n)*)^Public Class (\w+)\s*\n(.*?)^End Class', open(f).read(), re.M | re.S):
        tests = [t for t in re.findall(r'<Fact>\s*\n\s*Public Sub (\w+)', body)
                 if not only or cls in only or cls + "." + t in only]
        if not tests:
            continue
        if 'Trait("Start", "Shared")' in attrs:
            units.append((cls, sum((["-method", ns + cls + "." + t] for t in tests), []), [cls + "." + t for t in tests]))
        else:
            units += [(cls + "." + t, ["-method", ns + cls + "." + t], [cls + "." + t]) for t in tests]

def run(name, filt, n):
    """Runs one unit in a runner process of its own; returns {test: (result, message)}, empty if it gave none."""
    xml = os.path.join(out, "results-" + name + ".xml")
    if os.path.exists(xml):
        os.remove(xml)
    p = subprocess.Popen(["mono", "--debug", runner, os.path.join(out, "FTdx101CATsplitter.Tests.dll"), "-noappdomain",
                          "-parallel", "none", "-xml", xml] + filt, preexec_fn=os.setpgrp)
    limit = time.time() + 120 + 90 * n
    while p.poll() is None and not (os.path.exists(xml) and os.path.getsize(xml)):
        if time.time() > limit:
            print("no results from " + name + " in " + str(120 + 90 * n) + " s", flush=True)
            break
        time.sleep(1)
    # Mono may hang on exit after the results are written; the process group holds the devices it started.
    # (A group, not a session: a session leader would take the first pseudo-terminal it opens as its own.)
    for _ in range(30):
        if p.poll() is not None:
            break
        time.sleep(1)
    try:
        os.killpg(p.pid, signal.SIGKILL)
    except ProcessLookupError:
        pass
    p.wait()
    res = {}
    if os.path.exists(xml) and os.path.getsize(xml):
        for t in E.parse(xml).getroot().iter("test"):
            msg = t.find("failure/message")
            res[t.get("name")[len(ns):]] = (t.get("result"), msg.text if msg is not None else "")
    return res

final = {}
for name, filt, tests in units:
    res = run(name, filt, len(tests))
    # A start that never finished loading (or a process that gave no results) is tried once more.
    if not res or any("did not finish loading" in (m or "") for r, m in res.values()):
        print("run " + name + " again in a new process", flush=True)
        res = run(name, filt, len(tests))
    for t in tests:
        final[t] = res.get(t, ("Fail", "no result"))

failed = [t for t, (r, m) in final.items() if r == "Fail"]
for t in failed:
    print("FAILED " + t + ": " + ((final[t][1] or "").replace("\\r", "").replace("\\n", "\n").strip().splitlines() or [""])[0])
passed = sum(r == "Pass" for r, m in final.values())
skipped = sum(r == "Skip" for r, m in final.values())
print(f"{passed} passed, {len(failed)} failed, {skipped} skipped in {int(time.time() - began)} s")
sys.exit(1 if failed or not final else 0)
PY
