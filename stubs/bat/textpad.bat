#!/bin/sh
# Stand-in for the site's textpad script: records that the text editor was asked for.
echo "textpad.bat: text editor asked for" >> "$TELROREX_STUBS/log"
