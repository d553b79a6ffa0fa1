#!/bin/bash
# Builds src/, stubs/ and tests/, then runs the xunit tests under Mono in Xvfb, one at a time.
set -o pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -c Release -nologo -v q || exit 1
XUNIT="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
export MONO_IOMAP=all LANG=ja_JP.SJIS
# The registry of VB's GetSetting/SaveSetting lives under $HOME/.mono: keep the tests' own.
export HOME_FOR_TESTS=$(mktemp -d)
HOME=$HOME_FOR_TESTS xvfb-run -a -s "-screen 0 1024x768x24" mono "$XUNIT" tests/bin/Release/net48/Tests.dll -parallel none -noshadow "$@" 2>&1 | tee tests/xunit-out.txt
