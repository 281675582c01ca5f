#!/usr/bin/env bash
# Builds everything, then runs all tests under Mono in the start command's environment.
cd "$(dirname "$0")" && dotnet build LibraryCatalog.slnx && ./start.sh mono tests/bin/Debug/net48/LibraryCatalog.Tests.exe
