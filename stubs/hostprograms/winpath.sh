# Shared by the notepad.exe and explorer.exe stand-ins (sourced, not run).
# Mono starts a program with its argument text split at spaces and with each backslash taken as an
# escape, so "/home/u\Gallavex\Weather Logs" arrives as "/home/uGallavex" "Logs". winpath joins
# the words again and finds the file or folder on disk whose path, read without its separators,
# is that text. It prints the path found, or the text itself when none matches.
# $1: text still to match, $2: folder matched so far
winpath() {
  local rest=${1#/} entry name
  [ -z "$rest" ] && { echo "${2:-/}"; return 0; }
  for entry in "$2"/*; do
    name=${entry##*/}
    case $rest in "$name"*) winpath "${rest#"$name"}" "$entry" && return 0 ;; esac
  done
  [ -n "$2" ] && return 1
  echo "$1"
}
# Where the stand-ins append what they show, so a tester or a test can read it afterwards.
HOSTPROGRAMS_LOG=${HOSTPROGRAMS_LOG:-$HOME/hostprograms.log}
