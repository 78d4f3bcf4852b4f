#!/usr/bin/env bash
# Builds the program and its tests, serves the update feed stand-in, and runs the tests under Xvfb.
set -eu
cd "$(dirname "$0")/.."
# The update check reads http://updates.example/icontacts/update/latest.xml: that name points
# at this machine, and a copy of stubs/update-server is served there (tests change its CurVer).
grep -q ' updates.example$' /etc/hosts || echo '127.0.0.1 updates.example' >> /etc/hosts
feed=$(mktemp -d) home=$(mktemp -d)
cp -r stubs/update-server/. "$feed"
python3 -m http.server 80 --bind 127.0.0.1 --directory "$feed" >/dev/null 2>&1 &
server=$!
trap 'kill $server; rm -rf "$feed" "$home"' EXIT
dotnet build tests/iContacts.Tests.vbproj -nologo -v q
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
# Settings (SaveSetting) go under $HOME/.mono: the tests get a home of their own.
FEED_DIR=$feed HOME=$home MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
    mono "$runner" tests/bin/Debug/net48/iContacts.Tests.dll
