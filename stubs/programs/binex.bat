#!/bin/sh
# Stand-in for binex.bat, the outside converter that 004_bin1 hands its job to (not in the repo). It reads bin11.txt
# (line 1 input file, line 2 output file) from the current folder and writes the output file from the input file.
# The old-to-new record conversion is not known from the code, so this plain stand-in copies the records unchanged.
in=$(sed -n 1p bin11.txt | tr -d '\r')
out=$(sed -n 2p bin11.txt | tr -d '\r')
cp -- "$in" "$out"
