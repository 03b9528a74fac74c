#!/bin/sh
# Builds every project of Enterprise.slnx, then runs each part's tests under Mono (forms under Xvfb).
cd "$(dirname "$0")" || exit 1
dotnet build Enterprise.slnx || exit 1
status=0
for tests in */tests/bin/Debug/net48/*.Tests.dll; do
  xvfb-run -a mono "$(dirname "$tests")/xunit.console.exe" "$tests" -parallel none || status=1
done
exit $status
