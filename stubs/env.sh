# Sourced by start.sh and tests/run.sh: the Mono settings that stand in for what Windows gives
# TaB. Backslash paths map to the file system, "Microsoft Sans Serif" is drawn with Liberation
# Sans (fonts.conf), and SerialPort's modem-line call, which a pty lacks, becomes a no-op.
export MONO_IOMAP=all
export FONTCONFIG_FILE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)/fonts.conf"
export MONO_CONFIG="$(mktemp)"
sed '/<dllmap dll="MonoPosixHelper"/i <dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="getpid"/></dllmap>' \
  /etc/mono/config > "$MONO_CONFIG"
