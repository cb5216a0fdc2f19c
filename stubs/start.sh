#!/bin/bash
# Starts the program against the agent's stand-in: builds it, writes the agent's registry
# values into the run's Mono registry store (.run/) where they are absent, and opens the
# main window on $DISPLAY, or under Xvfb where no display is set.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/src/Projekt1.vbproj" -nologo -v q
personal=$HOME
export MONO_REGISTRY_PATH=$root/.run/registry HOME=$root/.run/home MONO_IOMAP=all
export STUBS_LOG=${STUBS_LOG:-$root/.run/launched.log} PATH=$root/stubs/bin:$PATH
# seed KEYFOLDER NAME VALUE: adds a string value to a key of the store unless it is there.
seed() {
    mkdir -p "$1"
    [ -s "$1/values.xml" ] || echo '<values></values>' > "$1/values.xml"
    grep -q "name=\"$2\"" "$1/values.xml" ||
        sed -i "s#<values/>#<values></values>#; s#</values>#<value name=\"$2\" type=\"string\">$3</value></values>#" "$1/values.xml"
}
seed "$MONO_REGISTRY_PATH/LocalMachine/software/novell/zenworks" InstallPath "$root/stubs/agent/"
seed "$MONO_REGISTRY_PATH/LocalMachine/system/currentcontrolset/control/session manager/environment" TEMP /tmp
seed "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/explorer/user shell folders" Personal "$personal"
exe=$root/src/bin/Debug/net48/Projekt1.exe
if [ -n "$DISPLAY" ]; then exec mono "$exe"; else exec xvfb-run -a mono "$exe"; fi
