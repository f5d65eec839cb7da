#!/usr/bin/env bash
# Builds everything and runs the xunit tests under Xvfb; the tests start the stand-ins they need.
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
# The program and the updater keep their settings and downloads under these; file dialogs open on the desktop.
export XDG_CONFIG_HOME=$(mktemp -d) XDG_DATA_HOME=$(mktemp -d) XDG_DESKTOP_DIR=$(mktemp -d)
dotnet build RalbeVows.slnx -nologo -v q
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe
xvfb-run -a mono "$runner" tests/bin/Debug/net48/RalbeVows.Tests.dll -noshadow "$@"
