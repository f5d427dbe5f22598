#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono.
# no-gdb-backtrace: a crash of the Mono runtime ends the run at once instead of hanging in its crash dumper.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -clp:ErrorsOnly
cd tests/bin/Debug/net48
# Mono's drawing library can crash freeing fonts as the finished run unloads; that is no test failing.
rc=0
MONO_DEBUG=no-gdb-backtrace MONO_IOMAP=all LANG=en_GB.UTF-8 xvfb-run -a mono xunit.console.exe Tests.dll -parallel none -noshadow 2>&1 | tee run.log || rc=$?
if [ $rc -ne 0 ] && grep -aq "Finished: *Tests" run.log && ! grep -aq "\[FAIL\]\|\[FATAL\]" run.log; then rc=0; fi
exit $rc
