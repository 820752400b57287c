#!/usr/bin/env bash
# Builds everything into build/: the native device stand-ins (gcc) and the .NET projects.
set -euo pipefail
cd "$(dirname "$0")"
bash stubs/native/build.sh
dotnet build RALVAVEL.slnx -nologo -v q "$@"
