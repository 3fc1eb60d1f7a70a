#!/usr/bin/env bash
# Builds every project of AccWin.slnx (programs and libraries into bin/, tests into bin/tests/).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build AccWin.slnx -nologo -clp:ErrorsOnly -v:q "$@"
