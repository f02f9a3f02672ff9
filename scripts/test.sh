#!/bin/bash
# Builds the site and the tests, and runs the tests under Mono; they start the site themselves.
set -e
cd "$(dirname "$0")/.."
dotnet build src/App.vbproj -nologo -v:q
dotnet build tests/App.Tests/App.Tests.vbproj -nologo -v:q
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/App.Tests/bin/Debug/net48/App.Tests.dll "$@"
