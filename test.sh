#!/bin/bash
# Builds every part and runs every test (windows under Xvfb, net48 parts under Mono).
# -noreset: the test hosts run side by side, and a reset after one leaves can refuse another's display.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test Hangman.slnx
