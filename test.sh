#!/bin/bash
# Builds everything (the program, Report.dll, the stand-ins in stubs/, the tests) and runs the tests
# under Mono and Xvfb.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=ja_JP.UTF-8 LC_ALL=ja_JP.UTF-8
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly
bash stubs/printer/setup-printer.sh
RUNNER="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
cd tests/bin/Debug/net48
# The runner runs from beside Tests.dll: the program's report domain (ReportController's AppDomain "REPORT")
# takes the default domain's base folder, where Report.dll must be found, as beside the exe.
cp -u "$(dirname "$RUNNER")"/* .
rm -f results.xml
# A test that hangs (a dialog nobody answers) must not hold the run: the whole run has 40 minutes.
set +e
timeout 2400 xvfb-run -a -s "-screen 0 1280x1024x24" mono ./xunit.console.exe Tests.dll -noshadow -parallel none \
  -xml results.xml "$@" 2>&1 | grep --line-buffered -v -e "Gtk-WARNING" -e "Using the fallback 'C' locale"
rc=${PIPESTATUS[0]}
if [ -f results.xml ]; then
  total=$(grep -o '<assembly [^>]*' results.xml | grep -o ' total="[0-9]*"' | grep -o '[0-9]*')
  failed=$(grep -o '<assembly [^>]*' results.xml | grep -o ' failed="[0-9]*"' | grep -o '[0-9]*')
  skipped=$(grep -o '<assembly [^>]*' results.xml | grep -o ' skipped="[0-9]*"' | grep -o '[0-9]*')
  echo "$((total - failed - skipped)) passed, $failed failed, $skipped skipped"
fi
exit $rc
