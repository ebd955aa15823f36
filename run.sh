#!/usr/bin/env bash
# ./run.sh test                          installs what is missing (Debian, as root), builds, runs the tests
# ./run.sh mastery [Small|Medium|Large]  starts the Mastery tool with the web and game client stand-ins
# ./run.sh admin                         starts the Admin tool with the web stand-in
# Without a display, the programs run under Xvfb. The web stand-in listens on 127.0.0.1:$PORT (8080).
set -e
cd "$(dirname "$0")"
port=${PORT:-8080}
pids=
trap 'kill $pids 2>/dev/null' EXIT

install() {
  [ "$(command -v mono xvfb-run xauth xdotool gcc | wc -l)" = 5 ] && [ -e /usr/include/X11/Xlib.h ] && return
  apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth xdotool gcc libx11-dev
}

build() {
  [ -z "$1" ] && [ -e src/bin/Debug/net48/LoLMasteryManager.exe ] && [ -e src/bin/Admin/net48/LoLMasteryManager.exe ] && return
  dotnet build stubs/StandIns.vbproj && dotnet build src/LoLMasteryManager.vbproj && dotnet build src/LoLMasteryManager.vbproj -c Admin
}

display() {
  [ -n "$DISPLAY" ] || exec xvfb-run -a -s "-screen 0 2560x1440x24" "$0" "$@"
}

web() {
  export http_proxy=http://127.0.0.1:$port
  mono stubs/bin/Debug/net48/StandIns.exe web "$port" stubs/web &
  pids="$pids $!"
  for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/"$port") 2>/dev/null && return; sleep 0.2; done
}

case "$1" in
  test)
    install
    build all
    dotnet build tests/LoLMasteryManager.Tests.vbproj
    display run-tests ;;
  run-tests)
    web
    home=$(mktemp -d)
    HOME=$home XDG_CONFIG_HOME=$home/.config XDG_DATA_HOME=$home/.local/share \
      mono "$(dotnet nuget locals global-packages -l | cut -d' ' -f2)"xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
      tests/bin/Debug/net48/LoLMasteryManager.Tests.dll -noshadow ;;
  mastery)
    build
    display "$@"
    web
    mono stubs/bin/Debug/net48/StandIns.exe client "${2:-Small}" &
    pids="$pids $!"
    mono src/bin/Debug/net48/LoLMasteryManager.exe ;;
  admin)
    build
    display "$@"
    web
    mono src/bin/Admin/net48/LoLMasteryManager.exe ;;
  *) sed -n 2,5p "$0"; exit 2 ;;
esac
