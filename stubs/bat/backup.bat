#!/bin/sh
# Stand-in for the site's backup script: records that all backups was asked for.
echo "backup.bat: all backups asked for" >> "$TELROREX_STUBS/log"
