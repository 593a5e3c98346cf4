#!/usr/bin/env bash
# Builds and starts the program, with the chat service stand-in (stubs/ChatApi) on this machine.
# Under a display: ./run.sh        Without one: xvfb-run -a ./run.sh
set -e
cd "$(dirname "$0")"
port=${CHAT_PORT:-8765}
dotnet build stubs/ChatApi -v q -nologo
dotnet build src -v q -nologo
mono stubs/ChatApi/bin/Debug/net48/ChatApi.exe "$port" &
stub=$!
trap 'kill $stub' EXIT
app=src/bin/Debug/net48
sed -i "s#<value>[^<]*/v1/chat/completions</value>#<value>http://127.0.0.1:$port/v1/chat/completions</value>#" "$app/EllaVia.exe.config"
cd "$app"
mono EllaVia.exe
