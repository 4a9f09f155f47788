#!/usr/bin/env bash
# Builds every part, then runs every test under Mono and Xvfb with a HOME of the run's own, so that
# the tests' "MP3 Sorter" settings never touch the user's.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build MP3Sorter.sln
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: *//')
export HOME=$(mktemp -d) MONO_IOMAP=all
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/MP3Sorter.Tests/bin/Debug/net48/MP3Sorter.Tests.exe tests/Interop.Tests/bin/Debug/net48/Interop.Tests.dll \
    -noappdomain -noshadow -parallel none
