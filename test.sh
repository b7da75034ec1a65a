#!/usr/bin/env bash
# Installs what is missing from Debian's packages, builds the solution and the C stand-ins, and
# runs the tests under a virtual X display.
set -euo pipefail
cd "$(dirname "$0")"

./install-packages
dotnet build PCDInfo.sln -nologo -v q
stubs/native/build
export LD_LIBRARY_PATH="$PWD/stubs/native/lib${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
xvfb-run -a mono "$runner" tests/bin/Debug/net48/Tests.dll
