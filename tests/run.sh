#!/usr/bin/env bash
# Builds the test program (src/*.vb with tests/*.vb) and runs it under Xvfb with a window manager.
set -eu
cd "$(dirname "$0")"
dotnet build BF480.Tests.vbproj -nologo -v q -clp:ErrorsOnly -o out
cp ../src/Setting.ini ../src/*.dat out/
cd out
MONO_IOMAP=all xvfb-run -a sh -c 'openbox >/dev/null 2>&1 & sleep 1; mono BF480.Tests.exe "$@"' sh "$@"
