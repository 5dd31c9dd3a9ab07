#!/usr/bin/env bash
# Installs what this machine lacks, restores and builds every part in JALDERIX.sln, then runs all tests.
set -euo pipefail
cd "$(dirname "$0")"

pkgs=()
command -v mono >/dev/null 2>&1 || pkgs+=(mono-complete)
command -v xvfb-run >/dev/null 2>&1 || pkgs+=(xvfb)
command -v xauth >/dev/null 2>&1 || pkgs+=(xauth)
/usr/bin/python3 -c "import aiosmtpd" >/dev/null 2>&1 || pkgs+=(python3-aiosmtpd)
command -v gcc >/dev/null 2>&1 || pkgs+=(gcc)
dpkg -s fonts-arphic-uming >/dev/null 2>&1 || pkgs+=(fonts-arphic-uming)
dpkg -s fonts-urw-base35 >/dev/null 2>&1 || pkgs+=(fonts-urw-base35)
if [ ${#pkgs[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${pkgs[@]}"
fi

export MONO_IOMAP=all
# The LED display stand-in (stubs/api_com), a native library that Mono loads for api_com.dll.
mkdir -p stubs/api_com/bin
gcc -shared -fPIC -O2 -o stubs/api_com/bin/libapi_com.so stubs/api_com/api_com.c
dotnet build JALDERIX.sln -nologo -v q
log=$(mktemp)
set +e
timeout 1800 xvfb-run -a dotnet test tests/Tests.vbproj --no-build -nologo -- RunConfiguration.DisableAppDomain=true 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
set -e
# The stand-ins the tests started on free ports end with the test run.
pkill -f "$PWD/stubs/(SqlServer|WebServices)/bin/" || true
pkill -f "aiosmtpd.handlers.Mailbox .*/webstub-" || true
# One plain closing line: "N passed, N failed".
line=$(grep -E '(Passed|Failed)!' "$log" | tail -n 1)
passed=$(sed -E 's/.*Passed: *([0-9]+).*/\1/' <<<"$line")
failed=$(sed -E 's/.*Failed: *([0-9]+).*/\1/' <<<"$line")
rm -f "$log"
echo "${passed:-0} passed, ${failed:-0} failed"
exit "$rc"
