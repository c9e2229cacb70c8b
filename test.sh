#!/usr/bin/env bash
# Installs the Debian packages that are missing, builds the program, its tests and the stand-ins,
# and runs the tests under Xvfb in the tests' output folder, with the stand-ins reachable.
set -e
cd "$(dirname "$0")"
packages="mono-devel libmono-system-windows-forms4.0-cil libgdiplus xvfb xauth"
dpkg -s $packages > /dev/null 2>&1 || { apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y $packages; }
dotnet build tests -c Release
cd tests/bin/Release/net48 && source ../../../../stubs/path.sh
nuget=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
MONO_IOMAP=all xvfb-run -a mono "$nuget/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" FSTRU.Tests.dll -noshadow
