#!/bin/bash
# Builds the launcher and its tests, lays out a stand-in game install (stubs/fake-install.sh) in a
# new folder, and runs the tests under Mono on a private X display with a window manager.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/SkyrimLauncherbyRallevan.Tests.vbproj
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
work=$(mktemp -d)
export HOME=$work/home MONO_REGISTRY_PATH=$work/registry STANDIN_LOG=$work/standin.log MONO_IOMAP=all
export PATH=$work/install/bin:$PATH
mkdir -p "$HOME"
sh stubs/fake-install.sh "$work/install"
xvfb-run -a -s "-screen 0 1920x1080x24" sh -c 'openbox & sleep 1; exec mono "$0" "$1" -parallel none -noshadow' \
    "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/bin/Debug/net48/SkyrimLauncherbyRallevan.Tests.dll
