#!/bin/bash
# Starts the program as a user would: Japanese culture, backslash paths, the printer stand-in set up,
# working folder = the exe's folder.
# On a machine without a display: xvfb-run -a ./start.sh
cd "$(dirname "$0")"
bash stubs/printer/setup-printer.sh
cd 001_part/src/bin/Debug/net48
export MONO_IOMAP=all LANG=ja_JP.UTF-8 LC_ALL=ja_JP.UTF-8
exec mono 請求システム.exe "$@"
