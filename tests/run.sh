#!/usr/bin/env bash
# Builds the test program (src/*.vb with tests/*.vb) and the radio stand-in, and runs the tests
# under Xvfb with openbox. A test name (or part of one) as argument runs just those tests.
set -eu
cd "$(dirname "$0")"
dotnet build BF480.Tests.vbproj -nologo -v q -clp:ErrorsOnly -o out
dotnet build ../stubs/RadioStandIn/RadioStandIn.vbproj -nologo -v q -clp:ErrorsOnly -o out
cp ../src/Setting.ini ../src/*.dat out/
rm -f out/LRT.log
cd out
export MONO_CONFIG=$(bash ../../stubs/mono-config.sh) MONO_IOMAP=all MONO_WINFORMS_XIM_STYLE=disabled
timeout 1200 xvfb-run -a sh -c 'openbox >/dev/null 2>&1 & sleep 1; mono BF480.Tests.exe "$@"' sh "$@"
