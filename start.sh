#!/bin/bash
# Builds the program, puts each data file under the literal name the code asks for
# ("\Program Files\Sudoku Solver\NAME", which Mono reads as one file name in the working
# directory) beside it, and runs it there. Needs an X display.
set -e
cd "$(dirname "$0")"
dotnet build src/SudokuSolver.vbproj -c Release -o build -v q -nologo
for f in data/*; do cp "$f" "build/\\Program Files\\Sudoku Solver\\$(basename "$f")"; done
cd build && exec mono SudokuSolver.exe
