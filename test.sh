#!/bin/bash
# Builds both programs into bin/ and runs the tests under Mono (and Xvfb where no display is set).
# Prints "N passed, N failed" at the end; exits non-zero when a build or a test fails.
set -u
cd "$(dirname "$0")"
# Windows always has the Run key that the options screen reads; Mono's registry starts empty.
mkdir -p ~/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run
export MONO_IOMAP=all PATH="$PWD/stubs/bin:$PATH" STUB_OPEN_LOG="${STUB_OPEN_LOG:-$PWD/bin/stub-open.log}"
status=0
dotnet build Tests/AutoUpdate.Tests/AutoUpdate.Tests.vbproj -nologo -v q || exit 1
dotnet build Tests/FreeScheduler.Tests/FreeScheduler.Tests.vbproj -nologo -v q || exit 1
cp "$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48 -maxdepth 0)"/* bin/
run() {
    if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x1024x24" "$@"; fi
}
passed=0; failed=0
# Each test class runs in a process of its own: the programs keep their state in shared modules
# and default form instances, as one run of a program does.
for t in AutoUpdate FreeScheduler; do
    [ -f bin/$t.Tests.dll ] || continue
    for f in Tests/$t.Tests/*Tests.vb; do
        c=$(basename "$f" .vb); x=bin/$t.Tests.$c.xml
        rm -f $x
        (cd bin && run timeout 900 mono xunit.console.exe $t.Tests.dll -noshadow -noappdomain -verbose -class $t.Tests.$c -xml $t.Tests.$c.xml)
        read p nf < <(python3 -c "import xml.etree.ElementTree as E,sys; a=E.parse(sys.argv[1]).getroot().find('assembly'); print(a.get('passed'), int(a.get('failed'))+int(a.get('errors')))" $x 2>/dev/null || echo "0 1")
        passed=$((passed+p)); failed=$((failed+nf))
    done
done
echo "$passed passed, $failed failed"
[ $failed -eq 0 ] || status=1
exit $status
