# Sourced: when there is no display, starts an Xvfb server on a free display number and exports DISPLAY.
if [ -z "${DISPLAY:-}" ]; then
  for n in $(seq 90 130); do
    [ -e "/tmp/.X$n-lock" ] && continue
    Xvfb ":$n" -screen 0 1600x1200x24 -nolisten tcp >/dev/null 2>&1 &
    xvfb_pid=$!
    for _ in $(seq 50); do [ -S "/tmp/.X11-unix/X$n" ] && break; kill -0 $xvfb_pid 2>/dev/null || break; sleep 0.1; done
    if [ -S "/tmp/.X11-unix/X$n" ] && kill -0 $xvfb_pid 2>/dev/null; then
      export DISPLAY=":$n"
      trap 'kill $xvfb_pid 2>/dev/null' EXIT
      break
    fi
  done
fi
