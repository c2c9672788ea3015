#!/usr/bin/env bash
# bash run.sh test  - install what is missing, build, run the tests
# bash run.sh start - build and start Sort Diff
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all

if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v xauth >/dev/null; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth
fi

# Forms need a display; without one, Xvfb gives them one.
with_display() {
    if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1024x768x24" "$@"; fi
}

case "${1:-}" in
    test)
        dotnet build tests
        with_display mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
            tests/bin/Debug/net48/ZenvaVex.Tests.dll
        ;;
    start)
        dotnet build src
        with_display mono src/bin/Debug/net48/ZenvaVex.exe
        ;;
    *)
        echo "usage: bash run.sh test|start" >&2
        exit 2
        ;;
esac
