#!/usr/bin/env bash
# Builds every part and runs every test under Mono.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet test ValtaLor.slnx
