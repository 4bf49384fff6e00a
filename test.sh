#!/usr/bin/env bash
# Installs what the build and the tests need (Debian packages), builds the program and its tests, runs the tests.
set -euo pipefail
cd "$(dirname "$0")"
pkgs="mono-complete xvfb xauth"
dpkg -s $pkgs >/dev/null 2>&1 || { apt-get update -qq; DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $pkgs >/dev/null; }
dotnet build tests/TelvaRa.Tests -nologo -v q
cd tests/TelvaRa.Tests/bin/Debug/net48
MONO_IOMAP=all xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe TelvaRa.Tests.dll
