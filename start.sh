#!/usr/bin/env bash
# Builds the dashboard, installs its folder (sample data, manual, placeholder sketches) where it
# reads it, starts the kit stand-in on /dev/ttyUSB0 with Basic lines, and starts the dashboard
# with the Acrobat and Excel stand-ins on PATH. Under Xvfb: xvfb-run -s "-screen 0 1600x900x24" ./start.sh
set -e
cd "$(dirname "$0")"
dotnet build src -c Release -nologo -v q
installed="${XDG_CONFIG_HOME:-$HOME/.config}/ZenriFen"
mkdir -p "$installed"
cp src/Installed/* "$installed/"
for name in All All_Extended All_Premium $(for n in $(seq 1 30); do echo "S${n}B S${n}I S${n}A"; done); do
    mkdir -p "$installed/ArduinoCodes/$name"
    printf '// Placeholder for the kit sketch %s; the real one ships with the kit.\nvoid setup() {}\nvoid loop() {}\n' "$name" > "$installed/ArduinoCodes/$name/$name.ino"
done
gcc -shared -fPIC -o stubs/kit/ttyshim.so stubs/kit/ttyshim.c -ldl
kitlines=$(mktemp)
sed 's/^/ZenriFen_Basic,1.8.0227,/' src/Installed/ZenriFen_samplefile.log > "$kitlines"
python3 stubs/kit/kit.py "$kitlines" /dev/ttyUSB0 &
kit=$!
trap 'kill $kit; rm -f "$kitlines"' EXIT
sleep 1
PATH="$PWD/stubs/bin:$PATH" MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/kit/ttyshim.so" mono src/bin/Release/net48/ZenriFen.exe
