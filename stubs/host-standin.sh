#!/bin/sh
# Stand-in for the host commands the launcher runs through Shell (cmd.exe, cmd, explorer) and for
# its .bat files: appends its own path, arguments and working folder to standins.log in the
# installation folder (the nearest folder above it that holds steam_api.dll). As cmd it then runs
# the explorer that its /c command names, as cmd.exe would.
d=$(cd "$(dirname "$0")" && pwd)
while [ "$d" != / ] && [ ! -f "$d/steam_api.dll" ]; do d=$(dirname "$d"); done
printf '%s | %s | %s\n' "$0" "$*" "$PWD" >> "$d/standins.log"
case "$(basename "$0")" in cmd|cmd.exe)
  first=${1#/[cC]}; shift; [ -n "$first" ] && set -- "$first" "$@"
  [ "$1" = explorer ] && shift && exec "$(dirname "$0")/explorer" "$@" ;;
esac
exit 0
