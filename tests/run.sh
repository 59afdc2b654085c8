#!/usr/bin/env bash
# Builds 随我 and runs its tests under Mono on a virtual display, installing Mono and Xvfb from
# Debian's packages where they are missing.
set -euo pipefail
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update
  apt-get install -y mono-runtime mono-devel libmono-system-windows-forms4.0-cil xvfb
fi
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1024x768x24" dotnet test tests/tests.vbproj "$@"
