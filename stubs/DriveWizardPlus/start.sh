#!/bin/bash
# Stand-in for DriveWizard Plus, the host program that starts this print module (not here). It
# does what the host does before the start: the registry values that GetFilePath reads (kept by
# Mono in files), the language file for the language id, the module's data file in the temp
# folder, and then the start itself:
#
#   start.sh <module> [data file] [language id] [help file] [help id]
#
# module: User, Trace, UserCompare, ReplacerResult or PrnSetting; language id: 9 unless given;
# help file (a name in the help folder, $PROGRAM/help/) and help id: none 0 unless given.
# The data file is copied to the temp folder as <module>.tmp, with the graphs (*.png) beside it.
# PROGRAM (the folder of WellaVia.exe) and AppData may be set beforehand.
set -e
module="$1"
data="$2"
lang="${3:-9}"
helpfile="${4:-none}"
helpid="${5:-0}"
here="$(cd "$(dirname "$0")/../.." && pwd)"
PROGRAM="${PROGRAM:-$here/005_WellaVia/src/bin/Debug/net48}"
export AppData="${AppData:-$HOME/AppData}"
export MONO_IOMAP=all
hex=$(printf '%02x' "$lang")

# Mono keeps HKEY_LOCAL_MACHINE and HKEY_CURRENT_USER in folders of values.xml files.
key='software/ixbeza electric corp./driveide/dwplus/setup'
write_key() {
  mkdir -p "$1/$key"
  cat > "$1/$key/values.xml" <<XML
<values>
<value name="SystemPath" type="string">$PROGRAM</value>
<value name="DriveWizard" type="string">1000</value>
<value name="DriveWizardHelpPath" type="string">$PROGRAM/help/</value>
<value name="LanguageID" type="int">$lang</value>
</values>
XML
}
write_key /etc/mono/registry/LocalMachine
write_key "$HOME/.mono/registry/CurrentUser"

# The language file, where the language's folder has none.
if [ ! -f "$PROGRAM/$hex/WellaViaLoc.rcf" ] && [ ! -f "$PROGRAM/$hex/WellaViaLocInit.rcf" ]; then
  mkdir -p "$PROGRAM/$hex"
  cp "$PROGRAM/09/WellaViaLocInit.rcf" "$PROGRAM/$hex/"
fi

# The module's data, as the host leaves it in the temp folder.
tmp="$AppData/Ixbeza/DriveWizardPlus/$hex"
mkdir -p "$tmp"
if [ -n "$data" ]; then
  cp "$data" "$tmp/$module.tmp"
  # the graphs that a trace names, which the host leaves beside it
  for f in "$(dirname "$data")"/*.png; do [ -f "$f" ] && cp "$f" "$tmp/"; done
fi

cd "$PROGRAM"
exec mono WellaVia.exe "$module" "$helpfile" "$helpid" 1
