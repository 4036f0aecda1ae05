#!/bin/sh
# Stand-in for every outside program that the launcher starts: the game (TESV.exe), its script
# extender loader, the memory cleaner, the Creation Kit, Wrye Bash, the FNIS generators, the tools
# that Settings.ini names, Mod Worker.exe, Explorer and Notepad++. It records its own path and its
# arguments, one line a start, in the file that STANDIN_LOG names ($HOME/standin.log when unset),
# and exits.
echo "$0 $*" >> "${STANDIN_LOG:-$HOME/standin.log}"
