#!/usr/bin/env bash
# Starts the program here: under Xvfb with openbox, with MONO_IOMAP and the Mono config of stubs/.
# With an image file (bash start.sh IMAGE.dat) the radio stand-in of stubs/ answers on the port that
# Setting.ini names (Comport = 3 -> ./COM3 beside the program), through a socat pty pair.
set -eu
top=$(cd "$(dirname "$0")" && pwd)
image=${1:+$(realpath "$1")}
dotnet build "$top/src/BF480.vbproj" -nologo -v q -clp:ErrorsOnly
cd "$top/src/bin/Debug/net48"
export MONO_CONFIG=$(bash "$top/stubs/mono-config.sh") MONO_IOMAP=all MONO_WINFORMS_XIM_STYLE=disabled
trap 'kill $(jobs -p) 2>/dev/null' EXIT
if [ -n "$image" ]; then
  dotnet build "$top/stubs/RadioStandIn/RadioStandIn.vbproj" -nologo -v q -clp:ErrorsOnly
  socat pty,link=COM$(sed -n 's/^ *Comport *= *\([0-9]*\).*/\1/p' Setting.ini),raw,echo=0 pty,link=radio,raw,echo=0 &
  sleep 1
  mono "$top/stubs/RadioStandIn/bin/Debug/net48/RadioStandIn.exe" radio "$image" &
fi
xvfb-run -a -s "-screen 0 1280x900x24" sh -c 'openbox & mono BF480.exe'
