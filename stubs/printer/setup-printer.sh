#!/bin/bash
# Printer stand-in (filled in by the printing work): sets up CUPS with the cups-pdf queue as the default printer.
exit 0
