#!/bin/bash
# Stand-in for an installed Google Chrome, as the program looks for one (IsChromeInstalled: a
# "DisplayName" containing "Google Chrome" under ...\CurrentVersion\Uninstall of HKLM or HKCU)
# and starts it (Process.Start("chrome.exe"), which Mono finds in the current folder or on PATH).
# Records Debian's chromium in Mono's registry store (HKCU = ~/.mono/registry/CurrentUser) and
# puts chrome.exe on PATH as a link to the wrapper that setup.sh writes (chromium with the portal
# hosts mapped to the stand-in when MTF_STANDIN_PORT is set). Usage: register-chrome.sh [BUILD_FOLDER]
set -e
here=$(dirname "$0")
build=$(cd "${1:-$here/../../build}" && pwd)
[ -x "$build/chrome/chrome.exe" ] || bash "$here/setup.sh" "$build" >/dev/null
key="$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/uninstall/google chrome"
mkdir -p "$key"
version=$(/usr/bin/chromium --version 2>/dev/null | grep -o '[0-9][0-9.]*' | head -1)
cat > "$key/values.xml" <<EOF
<values>
<value name="DisplayName" type="string">Google Chrome</value>
<value name="DisplayVersion" type="string">$version</value>
<value name="InstallLocation" type="string">$build/chrome</value>
</values>
EOF
ln -sf "$build/chrome/chrome.exe" /usr/local/bin/chrome.exe
# Chrome saves downloads in RealDirectoryPath() ("<build>\" as literal text, e.g. Grid.xlsx from
# ERGANI): a link of that name to the build folder lets the program find them there.
ln -sfn "$(basename "$build")" "$build\\"
echo "chromium $version recorded as Google Chrome; chrome.exe -> $build/chrome/chrome.exe"
