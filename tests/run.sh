#!/usr/bin/env bash
# Builds the program, the stand-ins under stubs/ and the tests, then runs the tests under Mono,
# in Xvfb, with the stand-ins for the pty modem lines and winmm.dll.
set -euo pipefail
cd "$(dirname "$0")/.."
make -C stubs
dotnet build tests/WindowsApplication1.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
xvfb-run -a env LD_PRELOAD="$PWD/stubs/libptyline.so" LD_LIBRARY_PATH="$PWD/stubs" \
  mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/WindowsApplication1.Tests.dll -parallel none -noappdomain -noshadow
