#!/bin/sh
# Lays out a stand-in game install under the folder DIR it is given, for trying and testing the
# launcher under Mono: DIR/Skyrim with the game's programs and tools, DIR/Notepad++/Notepad++.exe
# and DIR/bin/Explorer, each a copy of standin.sh; and the registry values that LoadSettings reads
# (Skyrim "installed path", Notepad++'s default value, Steam "InstallPath", in the Wow6432Node
# view) in Mono's file registry under MONO_REGISTRY_PATH. Put DIR/bin on PATH for Explorer.
# Usage: MONO_REGISTRY_PATH=REG sh fake-install.sh DIR
set -e
: "${MONO_REGISTRY_PATH:?names the folder of Mono's registry}"
mkdir -p "$1"
dir=$(cd "$1" && pwd)
standin=$(cd "$(dirname "$0")" && pwd)/standin.sh
for program in Skyrim/TESV.exe Skyrim/skse_loader.exe Skyrim/CreationKit.exe "Skyrim/Mopy/Wrye Bash.exe" \
    Skyrim/Data/Tools/GenerateFNIS_for_Users/GenerateFNISforUsers.exe \
    Skyrim/Data/Tools/GenerateFNIS_for_Modders/generatefnisformodders.exe Notepad++/Notepad++.exe bin/Explorer; do
    mkdir -p "$(dirname "$dir/$program")"
    cp "$standin" "$dir/$program"
    chmod +x "$dir/$program"
done
mkdir -p "$dir/Steam"

# registry_value KEY NAME VALUE: KEY under HKEY_LOCAL_MACHINE, in lower case, as Mono keeps it.
registry_value() {
    mkdir -p "$MONO_REGISTRY_PATH/LocalMachine/$1"
    printf '<values><value name="%s" type="string">%s</value></values>\n' "$2" "$3" \
        > "$MONO_REGISTRY_PATH/LocalMachine/$1/values.xml"
}
# The game folder ends with a separator: LoadButtons joins file names to it directly.
registry_value "software/wow6432node/bethesda softworks/skyrim" "installed path" "$dir/Skyrim/"
registry_value "software/wow6432node/notepad++" "" "$dir/Notepad++"
registry_value "software/wow6432node/valve/steam" "InstallPath" "$dir/Steam"
