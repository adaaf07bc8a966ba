#!/bin/bash
# Builds the whole suite (programs, stand-ins, tests) and runs every test under Mono and Xvfb.
cd "$(dirname "$0")"
MONO_IOMAP=all xvfb-run -a dotnet test suite.slnx "$@"
