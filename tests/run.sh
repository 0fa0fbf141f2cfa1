#!/usr/bin/env bash
# Builds PHPDuke and its tests, and runs the tests under Mono in a virtual display. The program's
# settings, and the folders that Mono's file dialogs remember, go to fresh folders, and the FTP
# tests start their own server on 127.0.0.1.
set -euo pipefail
cd "$(dirname "$0")/PHPDuke.Tests"
dotnet build -nologo -v quiet
packages=$(dotnet nuget locals global-packages --list | sed 's/^[^:]*: *//')
HOME=$(mktemp -d) XDG_DATA_HOME=$(mktemp -d) XDG_CONFIG_HOME=$(mktemp -d) MONO_IOMAP=all \
    timeout 900 xvfb-run -a -e /tmp/xvfb-run.err -s "-screen 0 1280x1024x24" \
    mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    bin/Debug/net48/PHPDuke.Tests.dll -noshadow -parallel none
