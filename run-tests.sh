#!/usr/bin/env bash
# Builds everything (the five C# parts, stubs, zenlaria and its tests) and runs the tests under
# Mono and Xvfb, from the folder that holds the program's data files.
set -euo pipefail
cd "$(dirname "$0")"
if dotnet --version >/dev/null 2>&1; then
  dotnet build 006_zenlaria/tests/zenlaria.Tests.vbproj -nologo -v q
else
  ./build-without-sdk.sh
fi
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
cd 006_zenlaria/tests/bin/Debug/net48
set +e
# A UTF-8 locale, as a desktop has (the print tests read pdftotext's UTF-8 output in it). A run
# that hangs on a dialog prints Mono's thread dump (SIGQUIT) and is stopped.
export LC_ALL=C.UTF-8
MONO_IOMAP=all xvfb-run -a timeout -s QUIT -k 20 1200 mono "$runner" zenlaria.Tests.dll -parallel none -noshadow | tee /tmp/zenlaria-tests.log
rc=${PIPESTATUS[0]}
set -e
line=$(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*" /tmp/zenlaria-tests.log | tail -1)
read -r total errors failed <<<"$(echo "$line" | tr -dc '0-9 ')"
failed=$((errors + failed))
echo "tests: $((total - failed)) passed, $failed failed"
exit $rc
