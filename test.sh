#!/usr/bin/env bash
# Builds everything and runs all tests under Mono; prints "N passed, N failed".
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build src/App.vbproj -nologo -v q || exit 1
if [ -d tests/App.Tests ]; then
  dotnet build tests/App.Tests/App.Tests.vbproj -nologo -v q || exit 1
  runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
  (cd tests/App.Tests/bin/Debug/net48 && xvfb-run -a mono "$runner" App.Tests.dll --noheader --result=/tmp/TestResult.xml)
  rc=$?
  passed=$(grep -o 'passed="[0-9]*"' /tmp/TestResult.xml | head -1 | tr -dc 0-9)
  failed=$(grep -o 'failed="[0-9]*"' /tmp/TestResult.xml | head -1 | tr -dc 0-9)
  echo "${passed:-0} passed, ${failed:-0} failed"
  exit $rc
fi
