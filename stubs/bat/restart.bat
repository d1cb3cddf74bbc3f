#!/bin/sh
# Stand-in for the site's restart script: sets the stand-in hotel server Online and records it.
printf Online > "$TELROREX_STUBS/state"
echo "restart.bat: server Online" >> "$TELROREX_STUBS/log"
