#!/bin/bash
# Starts the program as a user would: the hotel stand-in first, then Dalleza under mono (under
# Xvfb when there is no display). The program's working folder is run/.
set -e
ROOT="$(cd "$(dirname "$0")" && pwd)"
for p in "$ROOT"/stubs/*/*.vbproj "$ROOT/002_Dalleza/src/Dalleza.vbproj"; do
  dotnet build "$p" -nologo -v q -clp:ErrorsOnly
done
mkdir -p "$ROOT/run" && cd "$ROOT/run"
# Mono reads the Windows paths the program names as plain file names here.
touch 'C:\Windows\System32\drivers\etc\HOSTS'
mono "$ROOT/stubs/hotel/bin/Debug/net48/Hotel.exe" &
HOTEL=$!
trap 'kill $HOTEL 2>/dev/null' EXIT
export http_proxy=http://127.0.0.1:8080 PATH="$ROOT/stubs/bin:$PATH"
if [ -n "$DISPLAY" ]; then
  mono "$ROOT/002_Dalleza/src/bin/Debug/net48/Dalleza.exe"
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$ROOT/002_Dalleza/src/bin/Debug/net48/Dalleza.exe"
fi
