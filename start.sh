#!/usr/bin/env bash
# Starts the program on the local database: bash start.sh [1|2]  (1 = CyberTraining, 2 = ECOTraining, the default).
# Writes the connection settings HKLM\Software\Tiger\Hr for the local database "hr" into Mono's registry only where a
# value is absent (frmConfig edits them later), makes the database with db/setup.sh, builds the edition and runs it.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
edition="${1:-2}"
edition="${edition#-p:Edition=}"

# Mono keeps HKLM as files: one folder per key (lower case), its values in values.xml.
key="${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/software/tiger/hr"
mkdir -p "$key"
grep -qs "</values>" "$key/values.xml" || printf '<values>\n</values>\n' > "$key/values.xml"
for nv in ServerName=hr DatabaseName=hr UserID=tiger Password=tiger IPAddress=127.0.0.1 TypeDatabase=2 Langtr=1; do
  name="${nv%%=*}"
  grep -q "name=\"$name\"" "$key/values.xml" ||
    sed -i "s|</values>|<value name=\"$name\"\ntype=\"string\">${nv#*=}</value>\n</values>|" "$key/values.xml"
done

bash "$here/db/setup.sh" hr
dotnet build "$here/src" -p:Edition="$edition" -nologo -v q
cd "$here/src/bin/Debug/net48"
FONTCONFIG_FILE="$here/stubs/fonts.conf" MONO_MWF_SCALING=disable PATH="$here/stubs/Notepad:$PATH" MONO_IOMAP=all exec mono WindowsApplication1.exe
