#!/usr/bin/env bash
# Builds the program, the DevExpress stand-in and the tests, then runs the tests under Mono.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build SolsaRex.sln -nologo -v q -c Debug
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
cd tests/bin/Debug/net48
MONO_IOMAP=all mono "$runner" SolsaRex.Tests.dll -noshadow -parallel none
