#!/usr/bin/env bash
# Builds SIGC and its tests, starts the stand-ins of stubs/ with a fresh database, and runs the
# xunit tests under Mono inside Xvfb.
set -e
cd "$(dirname "$0")/.."
bash stubs/start.sh --fresh
dotnet build tests/SIGC.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
export MONO_IOMAP=all LANG=es_MX.UTF-8
mkdir -p "$HOME/Desktop"
set +e
# The runner runs beside the tests with their config (the connection strings) and no app domain of
# its own: unloading one at the end can hang Mono when the unload aborts its timer thread.
bin=tests/bin/Debug/net48
cp "$packages"/xunit.runner.console/2.9.3/tools/net48/xunit.{console.exe,runner.*.dll} "$bin/"
cp "$bin/SIGC.Tests.dll.config" "$bin/xunit.console.exe.config"
timeout 1200 xvfb-run -a -s "-screen 0 1920x1080x24" mono "$bin/xunit.console.exe" \
  "$bin/SIGC.Tests.dll" -appdomains denied -parallel none -verbose | tee /tmp/sigc-tests.log
rc=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/sigc-tests.log |
  { read -r t e f s && echo "$((t - e - f - s)) passed, $((e + f)) failed, $s skipped"; }
exit "$rc"
