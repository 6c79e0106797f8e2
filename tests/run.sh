#!/bin/bash
# Builds, lays out a stand-in installation in a temporary folder, puts the tests and the xunit
# console runner beside the launcher there (its code reads the folder it runs from) and runs them
# under mono, with the given DISPLAY or else Xvfb.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
inst=$(mktemp -d)/install
"$root/stubs/layout.sh" "$inst"
dotnet build "$root/tests/Launcher.Tests.vbproj" -c Release -nologo -v q -clp:ErrorsOnly
cp -r "$root"/tests/bin/Release/net48/. "$HOME"/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/. "$inst"
# xunit's libraries need the .NET Standard facades, which Debian's Mono leaves out: the SDK's own
# copies for .NET Framework serve.
sdk=$(dotnet --list-sdks | tail -1 | sed 's/^\([^ ]*\) \[\(.*\)\]$/\2\/\1/')
cp -n "$sdk"/Microsoft/Microsoft.NET.Build.Extensions/net461/lib/*.dll "$inst"
cd "$inst"
export HOME="$inst/home" MONO_REGISTRY_PATH="$inst/registry" MONO_IOMAP=all PATH="$inst/hostbin:$PATH"
# Mono's window system can fail while it shuts down after the last test, so the result comes
# from the runner's report rather than its exit code.
# StartTests run first and on their own (see there). Xvfb runs with -noreset: it otherwise resets
# when its last client has gone, and a program that connects meanwhile finds no display.
run() {
  local cmd=(mono xunit.console.exe Launcher.Tests.dll -noappdomain -parallel none "$@")
  if [ -n "$DISPLAY" ]; then "${cmd[@]}" || true; else xvfb-run -a -s "-screen 0 1024x768x24 -noreset" "${cmd[@]}" || true; fi
}
run -class Launcher.Tests.StartTests -xml start.xml
run -noclass Launcher.Tests.StartTests -xml results.xml
for f in start.xml results.xml; do grep -o '<assembly [^>]*' $f | grep ' failed="0"' | grep -q ' errors="0"'; done
