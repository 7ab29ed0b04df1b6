#!/usr/bin/env bash
# Installs what the build needs (Debian's mono-complete, xvfb and fp-utils; the NuGet restore), then
# builds the help file, the program, its stand-ins and its tests, and runs the tests under Mono on
# Xvfb with a registry of their own.
set -euo pipefail
cd "$(dirname "$0")"
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
command -v chmcmd >/dev/null || need+=(fp-utils)
if ((${#need[@]})); then
  sudo=$( [ "$(id -u)" = 0 ] || echo sudo )
  $sudo apt-get update -q && $sudo env DEBIAN_FRONTEND=noninteractive apt-get install -y -q "${need[@]}"
fi
(cd src/help && chmcmd toilet.hhp >/dev/null)
for project in tests/desktoptoilet6.Tests.vbproj stubs/explorer stubs/regedit; do dotnet build "$project"; done
mkdir -p stubs/bin
gcc -shared -fPIC -o stubs/bin/libuser32.so stubs/winapi/winapi.c
cp stubs/bin/libuser32.so stubs/bin/libkernel32.so
# Mono runs a managed program that it finds on PATH by its bare name and fails, so the explorer and
# regedit stand-ins go on PATH bundled with Mono into native programs.
for name in explorer.exe regedit; do
  mkbundle --simple --no-config --machine-config /etc/mono/4.5/machine.config -L /usr/lib/mono/4.5 \
    -o "stubs/bin/$name" "stubs/${name%.exe}/bin/Debug/net48/${name%.exe}.exe" >/dev/null
done
source stubs/env.sh
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner="$packages/nunit.consolerunner/3.22.0/tools/nunit3-console.exe"
HOME=$(mktemp -d) xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" --inprocess \
  --result=tests/bin/TestResult.xml tests/bin/Debug/net48/desktoptoilet6.Tests.dll
