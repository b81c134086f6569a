#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono and Xvfb.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/stubs/install.sh"
dotnet build -nologo "$root/tests/BelvoTix.Tests/BelvoTix.Tests.vbproj"
out=$root/tests/BelvoTix.Tests/bin/Debug/net48
bash "$root/stubs/native/build.sh" "$out"
cd "$out"
PATH=$root/stubs/bin:$PATH MONO_IOMAP=all ALSA_CONFIG_PATH=$root/stubs/asound.conf STANDIN_LOG=$out/standins.log \
    xvfb-run -a -s "-screen 0 1280x1024x24" mono nunit3-console.exe BelvoTix.Tests.dll --inprocess --noresult "$@" | tee tests.log
rc=${PIPESTATUS[0]}
sed -n 's/.*Test Count: [0-9]*, Passed: \([0-9]*\), Failed: \([0-9]*\).*/\1 passed, \2 failed/p' tests.log
exit "$rc"
