#!/usr/bin/env bash
# Starts QUAREVAN as its users run it, against the local stand-in of its servers (stubs/SyncServer):
# builds both, starts the stand-in on 127.0.0.1 in the background (its data is kept in
# $QUAREVAN_SERVEUR), writes the built program's settings with the local addresses, runs the
# program and stops the stand-in when the program ends.
# Ports: QUAREVAN_HTTP_PORT (default 8765) and QUAREVAN_SMTP_PORT (default 2587).
set -euo pipefail
cd "$(dirname "$0")"
http=${QUAREVAN_HTTP_PORT:-8765}
smtp=${QUAREVAN_SMTP_PORT:-2587}
data=${QUAREVAN_SERVEUR:-${XDG_DATA_HOME:-$HOME/.local/share}/quarevan-serveur}
dotnet build src/QUAREVAN.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/SyncServer/SyncServer.vbproj -c Release -nologo -v q -clp:ErrorsOnly
# The SMTP stand-in's certificate; trusting it needs root once (see README).
[ -f stubs/SyncServer/cert/smtp.pfx ] || sh stubs/SyncServer/make-cert.sh
dotnet stubs/SyncServer/bin/Release/net10.0/SyncServer.dll --port "$http" --smtp-port "$smtp" --data "$data" &
serveur=$!
trap 'kill "$serveur" 2>/dev/null' EXIT
until (exec 3<>"/dev/tcp/127.0.0.1/$http") 2>/dev/null; do
    kill -0 "$serveur" || exit 1
    sleep 0.2
done
base="http://127.0.0.1:$http/barreau/"
sed -e "s#https://sync-server.example/barreau/#$base#; s#https://sync.example/barreau/#$base#" \
    -e "s#https://votes.example/barreau/#$base#; s#https://portail.example/barreau/#$base#" \
    -e "s#https://www.google.com/#http://127.0.0.1:$http/#; s#<value>smtp.mail.example</value>#<value>127.0.0.1</value>#" \
    -e "s#<value>587</value>#<value>$smtp</value>#" src/App.config > src/bin/Debug/net48/QUAREVAN.exe.config
cd src/bin/Debug/net48
MONO_IOMAP=all mono QUAREVAN.exe
