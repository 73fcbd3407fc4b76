# Sourced by start.sh and tests/run.sh: the culture and path settings the program needs under
# Mono, a virtual display with a window manager where there is no display, and the stand-in
# printer (CUPS with a cups-pdf queue named PDF, printing into ~/PDF) where none is running.
export LANG=en_GB.UTF-8 MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  if ! xdotool getdisplaygeometry >/dev/null 2>&1; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    for i in $(seq 50); do xdotool getdisplaygeometry >/dev/null 2>&1 && break; sleep 0.1; done
  fi
  pgrep -x openbox >/dev/null || { openbox >/dev/null 2>&1 & sleep 1; }
fi
if [ "$(id -u)" = 0 ] && ! lpstat -p PDF >/dev/null 2>&1; then
  mkdir -p /run/cups
  pgrep -x cupsd >/dev/null || cupsd
  for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.1; done
  lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E && lpadmin -d PDF
fi
