#!/usr/bin/env bash
# Builds the program and its tests, starts what they need and runs them under Mono.
# Ends with a line "N passed, N failed".
source "$(dirname "$0")/scripts/services.sh"
set -o pipefail
dotnet build "$ROOT/tests/MAXIMUMProductProgram.Tests.vbproj" -c Release -nologo -v q || exit 1
build_shim && start_mariadb && start_cups || exit 1
start_display
cd "$ROOT/tests/bin/Release/net48" || exit 1
run_tests() {
  timeout 1500 mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    MAXIMUMProductProgram.Tests.dll -noshadow -parallel none -verbose | tee "$RUN/tests.log"
}
run_tests
summary=$(grep -E "Total: [0-9]+" "$RUN/tests.log" | tail -1)
if [ -z "$summary" ]; then
  # Mono's WinForms was seen to die now and then without a word; one more run tells.
  echo "The test runner ended without a summary; running the tests once more."
  run_tests
  summary=$(grep -E "Total: [0-9]+" "$RUN/tests.log" | tail -1)
fi
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(( $(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary") + $(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary") ))
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")
[ -n "$total" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - failed - skipped)) passed, $failed failed"
[ "$failed" -eq 0 ]
