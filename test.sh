#!/usr/bin/env bash
# Builds everything and runs all tests under Mono; prints "N passed, N failed".
# The web tests need the site: web/start.sh sets up MariaDB and starts it unless it answers already.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
for p in src/App.vbproj web/Web.csproj tests/App.Tests/App.Tests.vbproj tests/Web.Tests/Web.Tests.csproj; do
  dotnet build "$p" -nologo -v q || exit 1
done
curl -sf -o /dev/null http://127.0.0.1:8710/SyteMine.ashx || bash web/start.sh || exit 1
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
(cd tests/App.Tests/bin/Debug/net48 && xvfb-run -a mono "$runner" App.Tests.dll --noheader --result=/tmp/TestResult.xml)
rc1=$?
(cd tests/Web.Tests/bin/Debug/net48 && mono "$runner" Web.Tests.dll --noheader --result=/tmp/WebResult.xml)
rc2=$?
count() { grep -o "$1=\"[0-9]*\"" "$2" 2>/dev/null | head -1 | tr -dc 0-9; }
passed=$(( $(count passed /tmp/TestResult.xml || echo 0) + $(count passed /tmp/WebResult.xml || echo 0) ))
failed=$(( $(count failed /tmp/TestResult.xml || echo 0) + $(count failed /tmp/WebResult.xml || echo 0) ))
echo "$passed passed, $failed failed"
[ $rc1 -eq 0 ] && [ $rc2 -eq 0 ]
