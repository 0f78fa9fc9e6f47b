#!/usr/bin/env bash
# Builds and runs the tests under Mono, with HOME at a fresh temporary folder: Mono keeps
# GetSetting values and MyDocuments under HOME, so the user's own are never touched.
set -e
cd "$(dirname "$0")/.."
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a bash "$0" "$@"; fi
dotnet build tests -nologo -v q
export DOTNET_CLI_HOME="${DOTNET_CLI_HOME:-$HOME}" NUGET_PACKAGES="${NUGET_PACKAGES:-$HOME/.nuget/packages}"
HOME="$(mktemp -d)" MONO_IOMAP=all dotnet test tests --no-build "$@"
