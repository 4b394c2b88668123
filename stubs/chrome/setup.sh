#!/bin/bash
# Stand-in for the Chrome and ChromeDriver that the program bundles (app\chrome\chrome.exe,
# app\chromedriver\): puts at those paths what starts Debian's chromium and chromium-driver,
# and makes the stand-in portal server's certificate. Usage: setup.sh [BUILD_FOLDER]
set -e
build=$(cd "${1:-$(dirname "$0")/../../build}" && pwd)
port=${MTF_STANDIN_PORT:-8443}
hosts="www1.aade.gr login.gsis.gr notify.gov.gr www.amka.gr www.idika.org.gr www.idika.gr myergani.gov.gr
 publicity.businessportal.gr eservices.oaed.gr www.epidomastegasis.gr keaprogram.gr dilosi.services.gov.gr
 www.hic.gr mitroo.epan.gov.gr eservices.yeka.gr apps.ika.gr"
mkdir -p "$build/chrome" "$build/chromedriver"
ln -sf /usr/bin/chromedriver "$build/chromedriver/chromedriver"
# The wrapper: with MTF_STANDIN_PORT set, every portal host goes to the stand-in on this machine.
{
  echo '#!/bin/bash'
  echo 'args=(); [ "$(id -u)" = 0 ] && args+=(--no-sandbox)'
  echo 'if [ -n "$MTF_STANDIN_PORT" ]; then'
  echo '  rules=""; for h in' $hosts'; do rules+="MAP $h 127.0.0.1:$MTF_STANDIN_PORT, "; done'
  echo '  args+=("--host-resolver-rules=${rules%, }" --ignore-certificate-errors)'
  echo 'fi'
  echo 'exec /usr/bin/chromium "${args[@]}" "$@"'
} > "$build/chrome/chrome.exe"
chmod +x "$build/chrome/chrome.exe"
# ChromeOptions.BinaryLocation reaches chromedriver as literal text "<build>\chrome\chrome.exe".
cp "$build/chrome/chrome.exe" "$(dirname "$build")/$(basename "$build")\\chrome\\chrome.exe"
# The stand-in's HTTPS certificate and key (makecert from mono-devel), as Mono's HttpListener keeps them.
certs="$HOME/.config/.mono/httplistener"
mkdir -p "$certs"
[ -f "$certs/$port.cer" ] && [ -f "$certs/$port.pvk" ] || (cd "$certs" && makecert -r -n "CN=localhost" -sv "$port.pvk" "$port.cer" >/dev/null)
echo "chrome wrapper, chromedriver link and certificate for port $port ready in $build"
