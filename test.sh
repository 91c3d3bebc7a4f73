#!/usr/bin/env bash
# Builds every part and runs all tests under Mono, inside xvfb-run (the forms need a display).
set -eo pipefail
cd "$(dirname "$0")"
dotnet build POSTit.slnx -c Release -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/*/bin/Release/*.Tests.dll -noappdomain -parallel none -noshadow | tee test-output.log
status=${PIPESTATUS[0]}
set -e
# The plain closing line: "N passed, N failed".
awk '/Total: +[0-9]+, Errors: +[0-9]+, Failed: +[0-9]+, Skipped: +[0-9]+/ && !/GRAND/ {gsub(",", ""); for (i = 1; i <= NF; i++) {if ($i == "Total:") t += $(i+1); if ($i == "Failed:") f += $(i+1); if ($i == "Errors:") e += $(i+1); if ($i == "Skipped:") s += $(i+1)}} END {printf "%d passed, %d failed, %d skipped\n", t - f - e - s, f + e, s}' test-output.log
rm -f test-output.log
exit $status
