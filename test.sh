#!/usr/bin/env bash
# Installs what is missing from Debian's packages, builds the solution and the C stand-ins, and
# runs the tests under a virtual X display.
set -euo pipefail
cd "$(dirname "$0")"

missing=()
for package in mono-complete xvfb gcc libx11-dev; do
    dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
fi

dotnet build PCDInfo.sln -nologo -v q
stubs/native/build
export LD_LIBRARY_PATH="$PWD/stubs/native/lib${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
xvfb-run -a mono "$runner" tests/bin/Debug/net48/Tests.dll
