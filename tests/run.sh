#!/bin/bash
# Builds the program with its tests and runs them under Xvfb, with openbox as the window manager
# that the dialog's Activated event needs.
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" bash -c \
  "openbox >/dev/null 2>&1 & sleep 1; mono '$runner' tests/bin/Debug/net48/DRobotSectLblMngr.Tests.dll -parallel none" | tee /tmp/xunit.out
# The summary as 'N passed, N failed'.
sed -nE 's/.*Total: ([0-9]+), Errors: ([0-9]+), Failed: ([0-9]+), Skipped: ([0-9]+).*/echo "xunit: $((\1-\2-\3-\4)) passed, $((\2+\3)) failed, \4 skipped"/p' /tmp/xunit.out | bash
