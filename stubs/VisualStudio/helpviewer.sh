#!/bin/sh
# Stand-in for Windows' HTML Help viewer, named by MONO_HELP_VIEWER in the start command: Mono's
# Help.ShowHelp runs the viewer with "<file>::/<topic>", which xchm takes as "file:<file>#xchm:/<topic>".
case "$1" in
  *::/*) set -- "file:${1%%::/*}#xchm:/${1#*::/}" ;;
esac
exec xchm "$@"
