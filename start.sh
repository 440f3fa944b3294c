#!/bin/bash
# Starts the program as a user would: the hotel stand-in first, then Dalleza under mono (under
# Xvfb when there is no display). The program's working folder is run/.
set -e
[ -n "$DISPLAY" ] || exec xvfb-run -a -s "-screen 0 1280x1024x24" bash "$0" "$@"
ROOT="$(cd "$(dirname "$0")" && pwd)"
for p in "$ROOT"/stubs/*/*.vbproj "$ROOT/002_Dalleza/src/Dalleza.vbproj"; do
  dotnet build "$p" -nologo -v q -clp:ErrorsOnly
done
mkdir -p "$ROOT/run" && cd "$ROOT/run"
# Mono reads the Windows paths the program names as plain file names here.
touch 'C:\Windows\System32\drivers\etc\HOSTS'
# The stand-in prints what it is sent; run/hotel.log keeps a copy.
mono "$ROOT/stubs/hotel/bin/Debug/net48/Hotel.exe" | tee hotel.log &
trap 'pkill -f "stubs/hotel/bin/Debug/net48/Hotel.exe"' EXIT
until grep -q "Hotel ready" hotel.log 2>/dev/null; do sleep 0.2; done
export http_proxy=http://127.0.0.1:8080 PATH="$ROOT/stubs/bin:$PATH"
mono "$ROOT/002_Dalleza/src/bin/Debug/net48/Dalleza.exe"
# On its first start the program creates its key file and restarts itself: wait for that copy.
while pgrep -f "net48/Dalleza.exe" >/dev/null; do sleep 1; done
