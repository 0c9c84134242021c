#!/bin/sh
# Stand-in for a daytime server (RFC 867), such as NIST's time.nist.gov: answers each TCP connection
# on port 13 (or the port given) with this machine's UTC time in NIST's line
# "JJJJJ YY-MM-DD HH:MM:SS TT L H msADV UTC(NIST) OTM", then closes it. Needs socat.
if [ "$1" = "--linea" ]; then
    echo
    echo "$(( $(date -u +%s) / 86400 + 40587 )) $(date -u '+%y-%m-%d %H:%M:%S') 00 0 0   0.0 UTC(NIST) *"
    exit 0
fi
exec socat TCP-LISTEN:"${1:-13}",reuseaddr,fork EXEC:"$0 --linea"
