#!/bin/bash
# Builds the site and runs its tests, which serve copies of it through start.sh on 127.0.0.1.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj -nologo -v q
dotnet test tests/Tests.vbproj -nologo
