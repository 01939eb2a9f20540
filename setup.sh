#!/bin/bash
# Installs what is missing (Debian packages, as root; NuGet packages through the build), makes the
# printer stand-in the default printer and builds both parts, the tests and the installinfo example.
set -e
cd "$(dirname "$0")"
packages="mono-devel libmono-system-windows-forms4.0-cil libgdiplus xvfb xauth"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $packages >/dev/null
fi
stubs/printer/setup
dotnet build -c Release -v q -nologo tests/Tests.vbproj
dotnet build -c Release -v q -nologo 002_InstallSeltetoOffice55/example/Example.vbproj
