#!/bin/sh
# Stand-in for the site's database script: records that the database tool was asked for.
echo "database.bat: database tool asked for" >> "$TELROREX_STUBS/log"
