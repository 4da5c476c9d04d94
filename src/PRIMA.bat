#!/bin/sh
:; exec mono PRIMA.exe "$@"
@start "" PRIMA.exe
