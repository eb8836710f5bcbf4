#!/bin/sh
# Stand-in for Windows' per-user registry: there HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts
# always exists, with a subkey for each extension the user opened; Mono's registry (folders under
# $HOME/.mono/registry) starts empty. This creates that key and, for each extension name given,
# a subkey holding UserChoice and OpenWithList.   Usage: stubs/seed-fileexts.sh .txt .pdf ...
key="$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/explorer/fileexts"
mkdir -p "$key"
for ext in "$@"; do
  ext=$(printf '%s' "$ext" | tr 'A-Z' 'a-z')
  mkdir -p "$key/$ext/userchoice" "$key/$ext/openwithlist"
done
