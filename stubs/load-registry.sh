#!/usr/bin/env bash
# Loads the registry values of a device profile (lines HKEY_LOCAL_MACHINE\<key>.<name>=<value>)
# into Mono's own file-based registry, where the program reads them as on Windows.
profile=${1:-${CALRAVIK_DEVICE:-$(dirname "$0")/device.txt}}
declare -A values
while IFS='=' read -r name value; do
  [[ $name == HKEY_LOCAL_MACHINE\\* ]] || continue
  key=${name%.*}
  dir=/etc/mono/registry/LocalMachine/$(tr 'A-Z\\' 'a-z/' <<< "${key#HKEY_LOCAL_MACHINE\\}")
  value=${value//&/&amp;}
  values[$dir]+="<value name=\"${name##*.}\" type=\"string\">${value//</&lt;}</value>"$'\n'
done < "$profile"
for dir in "${!values[@]}"; do
  mkdir -p "$dir"
  printf '<values>\n%s</values>\n' "${values[$dir]}" > "$dir/values.xml"
done
