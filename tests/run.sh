#!/usr/bin/env bash
# Installs what PulseView's tests need (Mono, Xvfb), builds PulseView and its tests, runs them all.
set -euo pipefail
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb
fi
dotnet build tests/PulseView.Tests/PulseView.Tests.vbproj -c Release
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
export MONO_IOMAP=all
# A fresh home: the settings and licence state the tests write (~/.mono/registry) start empty.
export HOME=$(mktemp -d)
xvfb-run -a mono "$runner" tests/PulseView.Tests/bin/Release/net48/PulseView.Tests.dll -parallel none -noappdomain
