#!/bin/sh
# Stand-in for the site's config script: records that the settings.ini editor was asked for.
echo "config.bat: settings.ini editor asked for" >> "$TELROREX_STUBS/log"
