#!/usr/bin/env bash
# Builds everything (the driver stand-in stubs/Nv_PiDio included) and runs every test under Mono,
# on an Xvfb screen of its own. Prints "tests: N passed, N failed"; fails when a test fails.
set -euo pipefail
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a -s "-screen 0 1024x768x24 -noreset" bash "$0" "$@"; fi
gcc -shared -fPIC -O2 -o stubs/Nv_PiDio/libNv_PiDio.so stubs/Nv_PiDio/Nv_PiDio.c -lpthread -ldl
dotnet build all.slnx -nologo -v q
export LD_LIBRARY_PATH="$PWD/stubs/Nv_PiDio" NV_PIDIO_DIR="$(mktemp -d)"
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0 failed=0
for dll in tests/*/bin/Debug/*.Tests.dll; do
  # -noappdomain: the stand-in posts window messages into Mono's root domain.
  out=$(mono "$runner" "$dll" -noshadow -noappdomain 2>&1) || true
  echo "$out"
  if [[ $out =~ Total:\ ([0-9]+),\ Errors:\ ([0-9]+),\ Failed:\ ([0-9]+) ]]; then
    passed=$((passed + BASH_REMATCH[1] - BASH_REMATCH[3]))
    failed=$((failed + BASH_REMATCH[2] + BASH_REMATCH[3]))
  else
    failed=$((failed + 1))
  fi
done
echo "tests: $passed passed, $failed failed"
[ "$failed" -eq 0 ]
