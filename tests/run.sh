#!/usr/bin/env bash
# Builds QUAREVAN and its tests, then runs them under Mono and Xvfb with a private HOME.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/QUAREVAN.Tests/QUAREVAN.Tests.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/SyncServer/SyncServer.vbproj -c Release -nologo -v q -clp:ErrorsOnly
# The runner is copied beside the tests, so that the program's Application.StartupPath (the
# runner's folder under Mono) holds the files the build puts beside QUAREVAN.exe (Dictionaries, .rdlc).
tools="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48"
runner=tests/QUAREVAN.Tests/bin/Debug/net48/xunit.console.exe
cp "$tools"/xunit.console.exe* "$tools"/xunit.runner.*.dll "$(dirname "$runner")"/
export HOME="$(mktemp -d)" MONO_IOMAP=all
# The server stand-in that the tests start keeps its data under this HOME: stop it whatever happens.
trap 'pkill -f -- "--data $HOME/serveur" || true' EXIT
timeout 3600 xvfb-run -a -s "-screen 0 1920x1080x24" mono --debug "$runner" tests/QUAREVAN.Tests/bin/Debug/net48/QUAREVAN.Tests.dll -noappdomain -parallel none "$@"
