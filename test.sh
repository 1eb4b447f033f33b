#!/usr/bin/env bash
# Builds the library, the stand-ins, the example and the tests, then runs the tests headless
# under Mono with xunit's console runner.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build example/Example.vbproj
dotnet build tests/NumberLed.Tests.vbproj
runner=$(dotnet msbuild tests/NumberLed.Tests.vbproj -getProperty:XunitConsole48Path)
xvfb-run -a mono "$runner" tests/bin/Debug/net48/NumberLed.Tests.dll -parallel none -noshadow
