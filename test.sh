#!/usr/bin/env bash
# Builds both price-list programs and their tests, then runs every test under Mono, in an Xvfb
# display where there is none. The results are also written to test-results.xml.
set -euo pipefail
cd "$(dirname "$0")"
export LANG=it_IT.UTF-8 MONO_IOMAP=all
for project in 001_ListinoDRANORIO/tests 002_ListinoNORLEBEX/tests; do
  dotnet build "$project" -nologo -v q -clp:ErrorsOnly
done
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
tests=(001_ListinoDRANORIO/tests/bin/Debug/net48/ListinoDRANORIO.Tests.dll
  002_ListinoNORLEBEX/tests/bin/Debug/net48/ListinoNORLEBEX.Tests.dll)
if [ -n "${DISPLAY:-}" ]; then display=(); else display=(xvfb-run -a); fi
"${display[@]}" mono "$runner" "${tests[@]}" -noappdomain -parallel none -xml test-results.xml
