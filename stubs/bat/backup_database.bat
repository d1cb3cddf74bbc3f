#!/bin/sh
# Stand-in for the site's backup_database script: records that the database backup was asked for.
echo "backup_database.bat: database backup asked for" >> "$TELROREX_STUBS/log"
