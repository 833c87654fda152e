#!/bin/bash
# STAND-IN for the mark-card (OMR) reader: not the device and not part of NorreRex.
# It plays the reader on this machine for frmSerial (マークテスト ▸ カード読み取り ▸ 50枚/100枚):
# socat makes a pseudo-terminal pair; NorreRex opens one end as its serial port ($PORT), and
# each time it does, this script writes the cards of a text file into the other end, one line
# "番号,解答" per card (CR LF), a second apart, as the reader sends them.
#
#   stubs/markreader.sh [CARDS [PORT]]     CARDS: default stubs/cards.txt, PORT: default /tmp/ttyMARK
#
# NorreRex reads the port from its ini (norrerex.ini beside Norrerex.exe, a Shift-JIS file):
#   [マークカード]
#   ポート=/tmp/ttyMARK
#   速度=9600
# A pseudo-terminal has no modem lines, and Mono's SerialPort.Open sets DTR/RTS, which fails
# there; start NorreRex with LD_PRELOAD=<the ptylines.so this script prints> (built from
# stubs/ptylines.c with gcc). Needs socat and gcc. Ctrl-C stops the reader.
SELF=$(readlink -f "$0")
DIR=$(dirname "$SELF")
CARDS=$(readlink -f "${1:-$DIR/cards.txt}")
PORT=${2:-/tmp/ttyMARK}
SO=${TMPDIR:-/tmp}/ptylines.so

[ "$SO" -nt "$DIR/ptylines.c" ] || gcc -shared -fPIC -O2 -o "$SO" "$DIR/ptylines.c" -ldl || exit 1
trap 'kill $SOCAT 2>/dev/null; rm -f "$PORT" "$PORT.reader"; exit 0' INT TERM
echo "start NorreRex with: LD_PRELOAD=$SO   and in its ini: [マークカード] ポート=$PORT"
while true; do
    rm -f "$PORT" "$PORT.reader"
    socat pty,raw,echo=0,link="$PORT",wait-slave pty,raw,echo=0,link="$PORT.reader" &
    SOCAT=$!
    echo "reader ready on $PORT (cards: $CARDS)"
    # The reader's end appears once NorreRex has opened its end.
    while [ ! -e "$PORT.reader" ]; do
        kill -0 $SOCAT 2>/dev/null || exit 1
        sleep 0.2
    done
    exec 3>"$PORT.reader"
    while IFS= read -r line || [ -n "$line" ]; do
        line=${line%$'\r'}
        case "$line" in "" | "#"*) continue ;; esac
        sleep 1
        printf '%s\r\n' "$line" >&3
        echo "card: $line"
    done < "$CARDS"
    # socat ends when NorreRex closes the port; the next opening reads the cards again.
    wait $SOCAT
    exec 3>&-
done
