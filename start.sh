#!/usr/bin/env bash
# Builds the dialog, its example caller and the registration stand-in, starts the stand-in on
# port ${PORT:-8181} (recording to registrations.txt) and shows the dialog through the example,
# which reaches the stand-in through the http_proxy setting and prints Yes or No.
set -e
cd "$(dirname "$0")"
dotnet build example -nologo -v q
dotnet build stubs -nologo -v q
PORT=${PORT:-8181}
mono stubs/bin/Debug/net48/RegistrationServer.exe "$PORT" registrations.txt &
trap 'kill $!' EXIT
http_proxy=http://127.0.0.1:$PORT mono example/bin/Debug/net48/Example.exe "${1:-DEMO-KEY}"
