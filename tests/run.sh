#!/bin/bash
# Builds and runs the tests under Mono, with the settings file in a temporary folder.
. "$(dirname "$0")/../setup.sh"
dotnet build tests/Tests.vbproj -nologo -v q || exit 1
XDG_CONFIG_HOME=$(mktemp -d) mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe tests/bin/Debug/net48/Tests.dll
