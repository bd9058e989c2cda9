#!/usr/bin/env bash
# Builds the library, its tests and the example, then runs the tests under Mono (xvfb-run for the forms).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/SwiftBotTouch.Tests.vbproj
dotnet build examples/SwiftBotTouch.Example.vbproj
runner="$(dotnet msbuild tests/SwiftBotTouch.Tests.vbproj -getProperty:Pkgxunit_runner_console)/tools/net48/xunit.console.exe"
xvfb-run -a mono "$runner" tests/bin/Debug/net48/SwiftBotTouch.Tests.dll -parallel none
