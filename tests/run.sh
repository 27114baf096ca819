#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Xvfb and Mono,
# with the Mono registry (HOME for HKEY_CURRENT_USER, MONO_REGISTRY_PATH for HKEY_LOCAL_MACHINE)
# in a fresh temporary place.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/WindowsAppSettings.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
place=$(mktemp -d)
export PATH="$PWD/.tools:$PATH" MONO_IOMAP=all HOME="$place" MONO_REGISTRY_PATH="$place/registry"
cd tests/bin/Debug/net48
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" WindowsAppSettings.Tests.dll -parallel none
