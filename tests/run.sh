#!/usr/bin/env bash
# Builds 随我 and runs its tests under Mono on a virtual display, installing Mono and Xvfb from
# Debian's packages where they are missing.
set -euo pipefail
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v xauth >/dev/null || ! command -v xwininfo >/dev/null; then
  apt-get update
  apt-get install -y mono-runtime mono-devel libmono-system-windows-forms4.0-cil xvfb xauth x11-utils
fi
# A scratch HOME and TMPDIR for the run: Mono's file dialogs keep their last folder in
# HOME/.mono, and each test makes its working folder in TMPDIR.
scratch=$(mktemp -d)
trap 'rm -rf "$scratch"' EXIT
export NUGET_PACKAGES="${NUGET_PACKAGES:-$HOME/.nuget/packages}" DOTNET_CLI_HOME="${DOTNET_CLI_HOME:-$HOME}"
export HOME="$scratch" TMPDIR="$scratch" MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1024x768x24" dotnet test tests/tests.vbproj "$@"
