#!/usr/bin/env bash
# The start command: runs Sparks from its output folder against the stand-in service (stubs/Service)
# on loopback, with the stand-in xdg-open on the PATH and the sound played into a file (alsa.conf).
# The three service addresses in Sparks.exe.config point at the stand-in while the program runs.
set -eu
top=$(cd "$(dirname "$0")/.." && pwd)
dotnet build -nologo -v q "$top/src/Sparks.vbproj"
dotnet build -nologo -v q "$top/stubs/Service/StandInService.vbproj"
out=$top/src/bin/Debug/net48
run=$(mktemp -d)
mono "$top/stubs/Service/bin/Debug/net48/StandInService.exe" > "$run/service" &
service=$!
cp "$out/Sparks.exe.config" "$run/Sparks.exe.config"
trap 'kill $service; cp "$run/Sparks.exe.config" "$out/Sparks.exe.config"; rm -r "$run"' EXIT
until [ -s "$run/service" ]; do sleep 0.2; done
sed -i -E "s#<value>https?://[^<]*</value>#<value>$(head -n 1 "$run/service")</value>#" "$out/Sparks.exe.config"
cd "$out"
LANG=en_US.UTF-8 MONO_IOMAP=all PATH="$top/stubs:$PATH" ALSA_CONFIG_PATH="$top/stubs/alsa.conf" mono Sparks.exe
