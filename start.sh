#!/bin/bash
# Builds the program and the stand-in engine, points the engine_path setting at the stand-in and
# starts the program under Mono. On a machine with no display: xvfb-run -a ./start.sh
set -e
cd "$(dirname "$0")"
dotnet build stubs/IPEAT_plus_cal -nologo -v q
dotnet build src -nologo -v q
engine="$PWD/stubs/IPEAT_plus_cal/bin/Debug/net48/IPEAT_plus_cal.exe"
sed -i "/name=\"engine_path\"/{n;s|<value>.*</value>|<value>$engine</value>|}" src/bin/Debug/net48/IPEATplus.exe.config
MONO_IOMAP=all exec mono src/bin/Debug/net48/IPEATplus.exe
