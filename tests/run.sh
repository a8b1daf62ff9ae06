#!/usr/bin/env bash
# Builds every project of SPCSoftware.sln and runs the xunit tests under Mono on a virtual display.
# Ends with the plain line "N passed, N failed".
set -o pipefail
cd "$(dirname "$0")/.."
dotnet build SPCSoftware.sln -nologo -v q || exit 1
out=tests/SPCSoftware.Tests/bin/Debug/net48
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all
(cd "$out" && xvfb-run -a mono "$runner" SPCSoftware.Tests.dll -parallel none -xml results.xml) 
rc=$?
summary=$(grep '<assembly ' "$out/results.xml" 2>/dev/null)
passed=$(grep -o ' passed="[0-9]*"' <<<"$summary" | grep -o '[0-9]*')
failed=$(grep -o ' failed="[0-9]*"' <<<"$summary" | grep -o '[0-9]*')
echo "${passed:-0} passed, ${failed:-0} failed"
[ "$rc" -eq 0 ] && [ "${failed:-1}" -eq 0 ] && [ "${passed:-0}" -gt 0 ]
