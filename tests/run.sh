#!/bin/bash
# Builds the program, the stand-ins and the tests, starts the stand-ins in run/, runs the tests
# under Xvfb with Mono, and stops the stand-ins.
set -uo pipefail
cd "$(dirname "$0")/.."
root=$PWD
set -e
dotnet build -nologo -v q src/Modbus.vbproj
dotnet build -nologo -v q stubs/Stubs.vbproj
dotnet build -nologo -v q tests/Modbus.Tests.vbproj
gcc -shared -fPIC -o stubs/libmodemlines.so stubs/modemlines.c -ldl
mkdir -p run
bash stubs/start.sh run
trap 'bash "$root/stubs/stop.sh" "$root/run"' EXIT
set +e
runner=$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472 -name xunit.console.exe | head -1)
cd run
MODBUS_RUN_DIR="$PWD" MONO_IOMAP=all LD_PRELOAD="$PWD/../stubs/libmodemlines.so" xvfb-run -a -s "-screen 0 1600x1200x24" \
    mono "$runner" ../tests/bin/Debug/net48/Modbus.Tests.dll -noshadow -parallel none -appdomains denied 2>&1 | tee xunit.log
# The runner's exit code is not used: under Mono the program's forms can throw while they are
# disposed at process exit, after every result is in. The summary decides.
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' xunit.log >summary.txt
read -r t e f s <summary.txt || { echo "0 passed, 1 failed (no test summary)"; exit 1; }
echo "$((t - e - f - s)) passed, $((e + f)) failed, $s skipped"
[ "$t" -gt 0 ] && [ $((e + f)) -eq 0 ]
