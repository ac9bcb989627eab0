#!/usr/bin/env bash
# Builds every project and runs every test. The Windows Forms tests need a display: without one,
# this runs itself again under Xvfb, which must not reset when the last test host disconnects.
set -euo pipefail
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1024x768x24 -noreset" "$0" "$@"
fi
dotnet test StudentAssignmentTracker.slnx "$@"
