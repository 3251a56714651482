#!/usr/bin/env bash
# The test command: builds everything, starts the services and an X display, runs the tests under Mono.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/WIALX.slnx" -nologo -v q
out=$root/tests/bin/Debug/net48
bash "$root/run/services.sh" "$out" --reload
if [ -z "$DISPLAY" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:97
  sleep 1
fi
# Under the test runner Mono gives the program's base directory without its trailing separator, and
# the code joins "Config\..." straight onto it.
ln -sfn "$out/Config" "${out}Config"
cd "$out"
set +e
MONO_IOMAP=all timeout 1500 mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" Tests.dll -noshadow -parallel none | tee /tmp/xunit.log
rc=${PIPESTATUS[0]}
awk '/Total: /{gsub(",","");t=$3;e=$5;f=$7;s=$9; print t-e-f-s " passed, " e+f " failed, " s " skipped"}' /tmp/xunit.log
exit $rc
