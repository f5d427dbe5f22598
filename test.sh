#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono.
# no-gdb-backtrace: a crash of the Mono runtime ends the run at once instead of hanging in its crash dumper.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -clp:ErrorsOnly
cd tests/bin/Debug/net48
MONO_DEBUG=no-gdb-backtrace MONO_IOMAP=all LANG=en_GB.UTF-8 xvfb-run -a mono xunit.console.exe Tests.dll -parallel none -noshadow
