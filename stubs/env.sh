# Settings Mono needs to run the program here; the start and test commands `source` this file.
# MONO_IOMAP=all makes the code's backslash paths work. TZDIR points at a copy of the zone folder
# that also has "Eastern Standard Time" (the Windows name the code looks up) as a link to
# America/New_York. With DISPLAY unset, an Xvfb is started on a free display (its pid in
# TH_XVFB_PID, for the caller to stop).
export MONO_IOMAP=all

TZDIR="${TMPDIR:-/tmp}/th-zoneinfo"
if [ ! -e "$TZDIR/Eastern Standard Time" ]; then
    mkdir -p "$TZDIR"
    for zone in /usr/share/zoneinfo/*; do ln -sfn "$zone" "$TZDIR/"; done
    ln -sfn /usr/share/zoneinfo/America/New_York "$TZDIR/Eastern Standard Time"
fi
export TZDIR

if [ -z "${DISPLAY:-}" ]; then
    n=10
    while [ -e "/tmp/.X$n-lock" ] || [ -e "/tmp/.X11-unix/X$n" ]; do n=$((n + 1)); done
    Xvfb ":$n" -screen 0 1600x1000x24 >/dev/null 2>&1 &
    export TH_XVFB_PID=$!
    export DISPLAY=":$n"
    for i in $(seq 50); do [ -e "/tmp/.X11-unix/X$n" ] && break; sleep 0.1; done
fi
