# Sourced: when there is no display, starts an Xvfb server on a free display number and exports DISPLAY.
if [ -z "${DISPLAY:-}" ]; then
  # A random number, so that a server still shutting down elsewhere cannot remove this one's socket.
  for n in $(shuf -i 100-999 -n 20); do
    [ -e "/tmp/.X$n-lock" ] || [ -e "/tmp/.X11-unix/X$n" ] && continue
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
