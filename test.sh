#!/usr/bin/env bash
# Builds every project and runs every test. The Windows Forms tests need a display: without one,
# this runs itself again under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a "$0" "$@"
fi
dotnet test StudentAssignmentTracker.slnx "$@"
