#!/usr/bin/env bash
# Runs a command under the Mono settings the program needs on Linux (not a stand-in: a workaround):
# - Mono 6.8's SerialPort fails to open a pseudo-terminal ("Inappropriate ioctl for device"): its
#   set_signal treats ENOTTY as an error. A copy of Mono's config maps MonoPosixHelper's serial
#   functions to the library itself and set_signal to libc's abs, which succeeds.
# - MONO_IOMAP=all lets the code's backslash paths under My Documents work.
# Usage: stubs/mono-env.sh COMMAND [ARGS...]   e.g. stubs/mono-env.sh mono src/bin/Debug/net48/UPB.exe
set -e
config="${TMPDIR:-/tmp}/upb-mono-config"
# Mono looks a function up in the target of the first matching entry it finds, and it finds the
# last one written first: set_signal's own entry goes first, so the others stay in the library.
entries="<dllentry dll=\"libc.so.6\" name=\"set_signal\" target=\"abs\"/>"
for f in open_serial read_serial write_serial poll_serial close_serial set_attributes \
         get_bytes_in_buffer discard_buffer get_signals breakprop is_baud_rate_legal setup_baud_rate; do
  entries="$entries<dllentry dll=\"libMonoPosixHelper.so\" name=\"$f\" target=\"$f\"/>"
done
sed "s|<dllmap dll=\"MonoPosixHelper\" target=\"[^\"]*\" os=\"!windows\" */>|<dllmap dll=\"MonoPosixHelper\" target=\"libMonoPosixHelper.so\" os=\"!windows\">$entries</dllmap>|" \
  /etc/mono/config > "$config"
grep -q set_signal "$config" || { echo "mono-env.sh: could not adapt /etc/mono/config" >&2; exit 1; }
export MONO_CONFIG="$config"
export MONO_IOMAP=all
exec "$@"
