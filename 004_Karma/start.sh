#!/bin/bash
# Starts Karma, built by the root build (./test.sh or dotnet build Karma.slnx -c Release), under
# Mono: MONO_IOMAP=all lets its Windows paths stand.
here="$(cd "$(dirname "$0")" && pwd)"
program="$here/src/bin/${CONFIGURATION:-Release}/net48"
export MONO_IOMAP=all
exec mono "$program/Karma.exe" "$@"
