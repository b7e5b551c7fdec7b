#!/usr/bin/env bash
# Builds the program and runs its tests under Mono. They need an X display ($DISPLAY), socat, and
# the right to link the test port /dev/ttyUSB7 (root).
set -e
cd "$(dirname "$0")/.."
MONO_CONFIG=$(stubs/mono-config.sh) dotnet test tests/uSLC1GUI.Tests
