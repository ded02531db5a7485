#!/bin/bash
# Installs what VETHCHART and its tests need (when run as root), builds them and runs the tests
# under a private Xvfb display with openbox, each test in a folder of its own.
set -e
cd "$(dirname "$0")/.."
if [ "$(id -u)" = 0 ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-runtime libmono-system-windows-forms4.0-cil \
        libmono-system-runtime4.0-cil xvfb openbox fonts-droid-fallback cups cups-bsd printer-driver-cups-pdf fp-utils xchm
    # The printer's stand-in: a CUPS queue that writes PDF files to $HOME/PDF.
    pgrep -x cupsd > /dev/null || cupsd
    for _ in $(seq 20); do lpstat -r > /dev/null 2>&1 && break; sleep 0.5; done
    lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
    lpadmin -d PDF
fi
dotnet build tests/VETHCHART.Tests -c Release
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')

export DISPLAY=:91 MONO_MWF_SCALING=disable MONO_IOMAP=all
Xvfb $DISPLAY -screen 0 1280x1024x24 -nolisten tcp & xvfb=$!
# The tests answer Mono's file dialogs in their own folders; a HOME of the run keeps that out of the user's settings.
home=$(mktemp -d)
trap 'kill $wm 2>/dev/null; sleep 1; kill $xvfb 2>/dev/null; rm -rf "$home"' EXIT
sleep 2
openbox & wm=$!
sleep 2

cd tests/VETHCHART.Tests/bin/Release/net48
status=0
HOME=$home timeout 1200 mono "$packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" VETHCHART.Tests.dll \
    --result=TestResult.xml || status=$?
summary=$(grep -o '<test-run [^>]*>' TestResult.xml)
passed=$(sed 's/.* passed="\([0-9]*\)".*/\1/' <<< "$summary")
failed=$(sed 's/.* failed="\([0-9]*\)".*/\1/' <<< "$summary")
echo "$passed passed, $failed failed"
exit $status
