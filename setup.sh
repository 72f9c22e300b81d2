#!/usr/bin/env bash
# Machine setup for building and running the suite under Mono: packages, the ja_JP.UTF-8 locale,
# an X server (Xvfb on :99) and CUPS with the cups-pdf queue as the default printer (prints land
# as PDF in ~/PDF). Safe to run again.
set -e
need="mono-devel libmono-system-windows-forms4.0-cil xvfb xauth cups printer-driver-cups-pdf fonts-droid-fallback locales xdg-utils"
if ! dpkg -s $need >/dev/null 2>&1; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y $need
fi
if ! locale -a | grep -qi '^ja_JP.utf8$'; then
  sed -i 's/^# *ja_JP.UTF-8/ja_JP.UTF-8/' /etc/locale.gen
  grep -q '^ja_JP.UTF-8' /etc/locale.gen || echo 'ja_JP.UTF-8 UTF-8' >> /etc/locale.gen
  locale-gen
fi
# -noreset: without it the server resets each time its last client leaves, and refuses a client
# that comes in the meantime ("Could not open display").
if ! pgrep -f "Xvfb :99 " >/dev/null; then
  (Xvfb :99 -noreset -screen 0 1280x1024x24 >/dev/null 2>&1 &)
  sleep 2
fi
if ! pgrep -x cupsd >/dev/null; then
  cupsd
  sleep 2
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpoptions -d PDF >/dev/null
