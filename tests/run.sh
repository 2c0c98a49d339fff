#!/usr/bin/env bash
# Builds the program and runs its tests under Xvfb, with the stand-ins of stubs/ and the clock of
# libfaketime: most tests on a Monday, those marked Day=Saturday on a Saturday.
set -e
cd "$(dirname "$0")/.."
. stubs/host-env.sh
dotnet build tests
# /usr/$LIB is where Debian puts libfaketime for this machine; its faketime command preloads it so too.
clock="-e LD_PRELOAD=/usr/\$LIB/faketime/libfaketime.so.1 -e FAKETIME"
xvfb-run -a dotnet test tests --no-build $clock="@2026-12-21 10:00:00" --filter "Day!=Saturday"
xvfb-run -a dotnet test tests --no-build $clock="@2026-12-19 10:00:00" --filter "Day=Saturday"
