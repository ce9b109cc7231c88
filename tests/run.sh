#!/bin/bash
# Builds the tests, puts the data files beside them as start.sh does, and runs them under Mono
# with the xunit console runner. Needs an X display.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/SudokuSolver.Tests/SudokuSolver.Tests.vbproj -c Release -o build/tests -v q -nologo
for f in data/*; do cp "$f" "build/tests/\\Program Files\\Sudoku Solver\\$(basename "$f")"; done
cd build/tests
packages=$(dotnet nuget locals global-packages -l | sed "s/^global-packages: //")
mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" SudokuSolver.Tests.dll -parallel none "$@"
