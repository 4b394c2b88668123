#!/usr/bin/env bash
# Source this (`. tools/standins.sh [PROGRAM_FOLDER]`) to build and start the stand-in servers on
# this machine and point the built program at them. PROGRAM_FOLDER defaults to build/.
#   portal websites  https 127.0.0.1:8443  (Chrome via MTF_STANDIN_PORT, the Gecko stand-in via MTF_STANDIN_HOST)
#   AADE RgWsPublic2 http  127.0.0.1:8445  (the program's exe.config address, rewritten here)
#   update servers   http  127.0.0.1:8446  (the proxy that Mono's web client takes from http_proxy; its HTTPS
#                    downloads with a certificate for their hosts that Mono trusts for this user)
# It also puts the stand-ins of the Windows programs that the code starts by name (stubs/windows: notepad.exe,
# explorer.exe) on PATH, keeps Selenium's calls to chromedriver on localhost off the update proxy (no_proxy),
# and names the person that the portal stand-in signs in where the code types codes with SendKeys
# (MTF_STANDIN_USER, papadopoulos unless already set; the persons are in stubs/PortalServer/data/persons.xml).
# `standins_stop` stops them.
_root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
_app=$(cd "${1:-$_root/build}" && pwd)
for _p in stubs/PortalServer/PortalServer.vbproj stubs/AadeService/AadeService.vbproj stubs/UpdateServer/UpdateServer.vbproj; do
  dotnet build "$_root/$_p" -nologo -v q >/dev/null || echo "build of $_p failed"
done
export MTF_STANDIN_PORT=8443 MTF_STANDIN_HOST=127.0.0.1:8443 http_proxy=http://127.0.0.1:8446 no_proxy=localhost,127.0.0.1
export MTF_STANDIN_USER=${MTF_STANDIN_USER:-papadopoulos} PATH="$_root/stubs/windows:$PATH"
bash "$_root/stubs/chrome/setup.sh" "$_app" >/dev/null
bash "$_root/stubs/chrome/register-chrome.sh" "$_app" >/dev/null
_cert="$HOME/.config/.mono/updateserver"
if [ ! -f "$_cert/update.pfx" ]; then
  mkdir -p "$_cert"
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=www.downloads.example" -keyout "$_cert/update.key" -out "$_cert/update.crt" \
    -addext "subjectAltName=DNS:www.downloads.example,DNS:www.vendor.example" -addext "basicConstraints=critical,CA:TRUE" 2>/dev/null
  openssl pkcs12 -export -passout pass: -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1 -inkey "$_cert/update.key" -in "$_cert/update.crt" -out "$_cert/update.pfx"
  cert-sync --user --quiet "$_cert/update.crt" >/dev/null
fi
sed -i -e 's#https://www1.gsis.gr/#http://127.0.0.1:8445/#' -e 's#<httpsTransport#<httpTransport#' "$_app/MyTaxFriend5.exe.config"
STANDIN_PIDS=()
(cd "$_root/build/stubs/PortalServer" && exec mono PortalServer.exe 8443) >/tmp/mtf-portal.log 2>&1 & STANDIN_PIDS+=($!)
(cd "$_root/build/stubs/AadeService" && exec mono AadeService.exe 8445) >/tmp/mtf-aade.log 2>&1 & STANDIN_PIDS+=($!)
(cd "$_root/stubs/UpdateServer" && exec mono bin/UpdateServer.exe 8446 "$_cert/update.pfx") >/tmp/mtf-update.log 2>&1 & STANDIN_PIDS+=($!)
standins_stop() { kill "${STANDIN_PIDS[@]}" 2>/dev/null; }
sleep 3
