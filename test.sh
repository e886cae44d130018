#!/usr/bin/env bash
# Installs what is missing (with the browser for the browser test), builds, starts the site as
# ./start.sh does, runs the tests against it and stops it; fails when a test fails.
set -euo pipefail
cd "$(dirname "$0")"
EXTRA_PACKAGES="chromium chromium-driver" ./start.sh dotnet test tests
