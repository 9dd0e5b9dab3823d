#!/usr/bin/env bash
# Builds the solution, starts the stand-in servers the tests need, and runs every test assembly
# (tests/*/) under mono in Xvfb. Its last line is "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
if ! dotnet build Enterprise.slnx -nologo -nr:false -v q -clp:ErrorsOnly; then
  echo "0 passed, 1 failed"; exit 1
fi
. scripts/services.sh
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# A home of the run's own: Mono keeps the user's registry under $HOME/.mono, which the add-in's tests write.
export HOME=$(mktemp -d)
# One X server (Xvfb) for all the test assemblies, which stays as it is when a client leaves (-noreset): a server of
# their own for each (xvfb-run -a) at times could not be opened when it started right after the last one had ended.
for d in $(seq 99 199); do [ -e /tmp/.X$d-lock ] || break; done
Xvfb :$d -screen 0 1280x1024x24 -nolisten tcp -noreset >/dev/null 2>&1 &
xvfb=$!
trap 'kill $xvfb 2>/dev/null' EXIT
export DISPLAY=:$d
for i in $(seq 100); do xdotool getdisplaygeometry >/dev/null 2>&1 && break; sleep 0.1; done
passed=0; failed=0
for proj in tests/*/*.csproj tests/*/*.vbproj; do
  [ -f "$proj" ] || continue
  name=$(basename "${proj%.*}")
  dll="$(dirname "$proj")/bin/Debug/net48/$name.dll"
  out=$(mktemp)
  # The tests of the Visual Basic parts (001-007), which come last, run in the program's culture (see scripts/start.sh).
  case $proj in *.vbproj) export LC_ALL=el_GR.UTF-8;; esac
  timeout 1200 mono "$runner" "$dll" -noappdomain -parallel none 2>&1 | tee "$out"
  line=$(grep -E "^ +$name +Total: " "$out" | tail -1)
  if [ -z "$line" ]; then
    echo "$name: no summary (the run broke off)"; failed=$((failed + 1))
  else
    total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line")
    errs=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
    fails=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
    skips=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
    passed=$((passed + total - fails - skips)); failed=$((failed + fails + errs))
  fi
  rm -f "$out"
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
