#!/bin/bash
# Starts the lending service's stand-in, then the program pointed at it, with the stand-ins of the
# player, the file manager and the browser where the program looks for them.
set -e
cd "$(dirname "$0")/.."
dotnet build src/DorvoTec.vbproj -nologo -v q >/dev/null
dotnet build stubs/lending/LendingStub.vbproj -nologo -v q >/dev/null
export DORVOTEC_STUBS=$PWD/stubs DORVOTEC_LINKS
DORVOTEC_LINKS=$(mktemp -d)
mono stubs/lending/bin/Debug/net48/LendingStub.exe 8085 stubs/lending/data stubs/lending/commit.log &
stub=$!
trap 'kill $stub; rm -rf "$DORVOTEC_LINKS"' EXIT
until (exec 3<>/dev/tcp/127.0.0.1/8085) 2>/dev/null; do sleep 0.2; done
cp stubs/DorvoTec.exe.config src/bin/Debug/net48/DorvoTec.exe.config
for url in $(sed -n 's|.*<value>\(https*://[^<]*\)</value>.*|\1|p' stubs/DorvoTec.exe.config | grep -v 127.0.0.1); do
  mkdir -p "$DORVOTEC_LINKS/$(dirname "$url")"
  ln -s "$DORVOTEC_STUBS/host/browser" "$DORVOTEC_LINKS/$url"
done
windir=$PWD/stubs/windows PATH=$PWD/stubs/host:$DORVOTEC_LINKS:$PATH MONO_IOMAP=all mono src/bin/Debug/net48/DorvoTec.exe
