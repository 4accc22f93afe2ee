#!/usr/bin/env bash
# Builds the program when needed and starts it under Mono.
set -euo pipefail
cd "$(dirname "$0")"
exe=src/bin/Debug/net48/SolsaRex.exe
if [ ! -f "$exe" ] || [ -n "$(find src stubs -newer "$exe" -type f -not -path '*/bin/*' -not -path '*/obj/*' | head -1)" ]; then
  dotnet build src/SolsaRex.vbproj -nologo -v q
fi
cd src/bin/Debug/net48
MONO_IOMAP=all exec mono SolsaRex.exe "$@"
