#!/usr/bin/env bash
# Builds the program, the device stand-in and the tests, then runs the tests under Mono on a
# virtual X display (Xvfb). Needs mono-devel, xvfb and xauth (see .ci/run).
set -e
cd "$(dirname "$0")/.."
dotnet build tests/Transceiver.Tests.vbproj -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
status=0
xvfb-run -a -s "-screen 0 1600x1000x24" env MONO_IOMAP=all MONO_MANAGED_WATCHER=disabled mono "$runner" tests/bin/Debug/net48/Transceiver.Tests.dll -noshadow "$@" || status=$?
pkill -f "$PWD/tests/bin/Debug/net48/DeviceStandIn.exe" || true
exit $status
