#!/usr/bin/env bash
# Stand-in for the Windows DLLs and for a serial port's modem lines, as a generated Mono config.
# Writes Mono's own /etc/mono/config plus the maps below to $1 (default: $TMPDIR/bf480-mono.config)
# and prints its path; use it as MONO_CONFIG.
# - kernel32 and user32: the calls of NativeWindowMethods go to libc's getpid, which does nothing,
#   so ShowCenteredMsgBox shows its MsgBox and returns the button pressed (the box is not re-centred).
# - MonoPosixHelper's set_signal (RTS/DTR) goes to getpid too: a socat pty has no modem lines, and
#   with this map SerialPort can open the pty that stands in for the cable.
set -eu
out=${1:-${TMPDIR:-/tmp}/bf480-mono.config}
awk '
/<dllmap dll="MonoPosixHelper"/ {
  print "\t<dllmap dll=\"MonoPosixHelper\" os=\"!windows\"><dllentry dll=\"libc.so.6\" name=\"set_signal\" target=\"getpid\"/></dllmap>"
}
/<\/configuration>/ {
  print "\t<dllmap dll=\"kernel32\" os=\"!windows\"><dllentry dll=\"libc.so.6\" name=\"GetCurrentThreadId\" target=\"getpid\"/></dllmap>"
  printf "\t<dllmap dll=\"user32\" os=\"!windows\">"
  n = split("FindWindowA GetWindowLongA SetWindowsHookExA UnhookWindowsHookEx GetWindowRect SetWindowPos", f, " ")
  for (i = 1; i <= n; i++) printf "<dllentry dll=\"libc.so.6\" name=\"%s\" target=\"getpid\"/>", f[i]
  print "</dllmap>"
}
{ print }
' /etc/mono/config > "$out"
echo "$out"
