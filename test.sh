#!/bin/bash
# Builds every part and runs every test (windows under Xvfb, net48 parts under Mono).
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
xvfb-run -a dotnet test Hangman.slnx
