#!/bin/sh
# Builds the program and its tests and runs them under Mono on a virtual display, with the
# browser stand-in of stubs/ on PATH.
set -e
cd "$(dirname "$0")"
dotnet build RentalInvoice.Tests.vbproj -v q -nologo
cd bin/Debug
export PATH="$(cd ../../../stubs && pwd):$PATH" BROWSER_LOG="$PWD/browser.log"
exec xvfb-run -a -s "-screen 0 1024x768x24" mono xunit.console.exe RentalInvoice.Tests.dll -noshadow -appdomains denied -parallel none
