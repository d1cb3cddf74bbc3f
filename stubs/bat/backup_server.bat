#!/bin/sh
# Stand-in for the site's backup_server script: records that the server backup was asked for.
echo "backup_server.bat: server backup asked for" >> "$TELROREX_STUBS/log"
