#!/usr/bin/env bash
# Builds everything and runs all tests under Mono (Xvfb when there is no display), with the
# stand-in servers of stubs/servers.sh and a test run folder of their own. Ends with a line
# "N passed, M failed".
set -uo pipefail
top="$(cd "$(dirname "$0")" && pwd)"
"$top/build.sh" || exit 1

export MONO_IOMAP=all
export GT_TEST_RUN="$(mktemp -d /tmp/gt-test.XXXXXX)"
export GT_PRINTER_DIR="$GT_TEST_RUN/Printer"
export GT_SCAN_FILE="$GT_TEST_RUN/scan.txt"
export LD_LIBRARY_PATH="$top/build${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
mkdir -p "$GT_PRINTER_DIR" /SDMMC
touch "$GT_SCAN_FILE"
. "$top/stubs/servers.sh"
if [ -z "${DISPLAY:-}" ]; then
    n=90
    while [ -e "/tmp/.X$n-lock" ]; do n=$((n + 1)); done
    export DISPLAY=":$n"
    Xvfb "$DISPLAY" -screen 0 1024x1200x24 -noreset >/dev/null 2>&1 &
    xvfb=$!
    trap 'kill $xvfb' EXIT
    sleep 1
fi

runner="$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
# Each test runs in a process of its own: the program's start, exit and updates call
# Application.Exit, which ends the WinForms state of the process they run in.
passed=0; failed=0
for dll in "$top"/build/tests/*/*.Tests.dll; do
    for test in $(csharp -e "foreach (var t in System.Reflection.Assembly.LoadFrom(\"$dll\").GetTypes()) foreach (var m in t.GetMethods()) foreach (var a in m.GetCustomAttributesData()) if (a.AttributeType.Name == \"FactAttribute\" || a.AttributeType.Name == \"TheoryAttribute\") System.Console.WriteLine(t.FullName + \".\" + m.Name);"); do
        # Judged by the runner's summary: Mono at times crashes while the process ends, after it
        # or, more rarely, before it. A run with neither a summary nor a [FAIL] is run once more.
        for run in 1 2; do
            (cd / && timeout 300 mono "$runner" "$dll" -noshadow -nologo -method "$test") > "$GT_TEST_RUN/out.txt" 2>&1
            grep -q "Total: \|\[FAIL\]" "$GT_TEST_RUN/out.txt" && break
        done
        if grep -q "Total: [1-9][0-9]*, Errors: 0, Failed: 0, Skipped: 0" "$GT_TEST_RUN/out.txt"; then
            passed=$((passed + 1)); echo "PASS $test"
        else
            failed=$((failed + 1)); echo "FAIL $test"; grep -v "^ *at " "$GT_TEST_RUN/out.txt" | sed 's/^/    /'
        fi
    done
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
