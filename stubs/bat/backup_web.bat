#!/bin/sh
# Stand-in for the site's backup_web script: records that the web site backup was asked for.
echo "backup_web.bat: web site backup asked for" >> "$TELROREX_STUBS/log"
