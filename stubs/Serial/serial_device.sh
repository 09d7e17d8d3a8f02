#!/usr/bin/env bash
# STAND-IN FOR A SERIAL DEVICE on port COM<n> of 003_ZalnoNor: the scale (frm_Konobar_VAGA), the customer
# display (cls_ser_DISPLAY_KUPAC) or the POS printer on COM (cls_print_PRINTER_POS). The program opens
# SerialPort "COM<n>", which Mono takes as a path relative to its working directory: this script makes a
# pseudo-terminal pair with socat, links one end there as COM<n> and plays the device on the other end:
#   scale <weight>...   answers each request it receives with the next weight as "<weight>KG" CR LF
#                       (e.g. 1.250 -> "1.250KG"); "none" answers nothing (a scale that does not answer)
#   display <file>      appends every byte it receives to <file> (control strings and text)
#   printer <file>      the same for the printer
# The program also needs stubs/Serial/libmodemlines.so preloaded (LD_PRELOAD): a pty refuses the
# modem-line ioctls Mono's serial port makes. Each request received is one line of <folder>/COM<n>.log.
# Paths without spaces, commas or colons (socat's address syntax).
# Start: serial_device.sh [-stdin] <folder> <n> scale <weight>... | display <file> | printer <file>
# It runs until killed (TERM ends socat and removes the link), with -stdin also until its standard input closes.
set -u
if [ "${1:-}" = "--play-scale" ]; then
  # The scale's side: stdin/stdout are the pty's other end (socat EXEC). A request is what arrives
  # until the line is quiet for 0.2 s.
  log="$2"; shift 2
  while :; do
    got=""
    while IFS= read -r -s -d '' -n 1 -t 0.2 c; do got="$got${c:-$'\n'}"; done
    [ -z "$got" ] && continue
    printf '%s\n' "REQUEST $(printf '%s' "$got" | od -An -c | tr -s ' ' | tr -d '\n')" >> "$log"
    [ $# -gt 0 ] || continue
    weight="$1"; [ $# -gt 1 ] && shift
    [ "$weight" = none ] && continue
    printf '%sKG\r\n' "$weight"
  done
fi
watch_stdin=0
[ "${1:-}" = "-stdin" ] && { watch_stdin=1; shift; }
[ $# -ge 4 ] || { echo "usage: $0 [-stdin] <folder> <n> scale <weight>... | display <file> | printer <file>" >&2; exit 2; }
folder="$(cd "$1" && pwd)"; n="$2"; kind="$3"; shift 3
link="$folder/COM$n"
log="$folder/COM$n.log"
rm -f "$link"
case "$kind" in
  scale) socat pty,raw,echo=0,link="$link" EXEC:"$0 --play-scale $log $*" & ;;
  display|printer) : >> "$1"; socat -u pty,raw,echo=0,link="$link" OPEN:"$(cd "$(dirname "$1")" && pwd)/$(basename "$1")",creat,append & ;;
  *) echo "unknown device $kind" >&2; exit 2 ;;
esac
pid=$!
watcher=""
if [ $watch_stdin = 1 ]; then { cat > /dev/null; kill -TERM $$; } <&0 & watcher=$!; fi
trap 'kill $pid $watcher 2>/dev/null; rm -f "$link"; exit 0' TERM INT
for _ in $(seq 100); do [ -e "$link" ] && break; sleep 0.05; done
# Held open here, so the pty stays up while the program opens and closes the port again and again.
exec 3<>"$link"
echo "COM$n ready: $link ($kind)"
wait $pid
