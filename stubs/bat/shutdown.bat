#!/bin/sh
# Stand-in for the site's shutdown script: sets the stand-in hotel server Offline and records it.
printf Offline > "$TELROREX_STUBS/state"
echo "shutdown.bat: server Offline" >> "$TELROREX_STUBS/log"
