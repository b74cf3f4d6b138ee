#!/usr/bin/env bash
# Builds and starts one program with the stand-ins of stubs/: ./start.sh EasyBCD, or
# ./start.sh FileDownloaderTester. Without an X display it opens a virtual one (Xvfb).
set -eu
top=$(cd "$(dirname "$0")" && pwd)
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a -s "-screen 0 1024x768x24" "$0" "$@"; fi
run="$top/run"
mkdir -p "$run"
export PATH="$top/stubs:$PATH" STUBS_LOG="$run/stubs.log" DD_DISKS="$top/stubs/disks"
case "${1:-}" in
EasyBCD)
  dotnet build "$top/001_EasyBCD/src" -v q -nologo >/dev/null
  export BCDEDIT_STORE="$run/store.json"
  [ -f "$BCDEDIT_STORE" ] || cp "$top/stubs/sample-store.json" "$BCDEDIT_STORE"
  cp "$top/stubs/bcdedit.exe" "$run/"
  cd "$run"
  exec mono "$top/001_EasyBCD/src/bin/Debug/net48/EasyBCD.exe" ;;
FileDownloaderTester)
  dotnet build "$top/002_FileDownloaderTester/src" -v q -nologo >/dev/null
  export XDG_CONFIG_HOME="$run/config"
  rm -f "$run/server.port"
  python3 "$top/stubs/serve-setup" "$top/stubs/Setup.sample" "$XDG_CONFIG_HOME/.mono/new-certs/Trust" > "$run/server.port" &
  server=$!
  trap 'kill $server' EXIT
  while [ ! -s "$run/server.port" ]; do sleep 0.1; done
  http_proxy="http://127.0.0.1:$(cat "$run/server.port")" mono "$top/002_FileDownloaderTester/src/bin/Debug/net48/FileDownloaderTester.exe" ;;
*)
  echo "usage: $0 EasyBCD|FileDownloaderTester" >&2
  exit 2 ;;
esac
