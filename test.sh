#!/bin/bash
# Sets up and builds (setup.sh), then runs the tests under Xvfb; the last line is "N passed, N failed".
set -e
cd "$(dirname "$0")"
./setup.sh
export MONO_REGISTRY_PATH=$PWD/stubs/registry PATH=$PWD/stubs:$PATH
xvfb-run -a timeout -k 10 900 mono tests/bin/Release/net48/Tests.exe
