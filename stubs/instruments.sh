# Stand-in for the instruments: starts/stops a socat pty pair (/dev/ttyUSB0) and the Modbus simulator.
# bash stubs/instruments.sh start [simulator args...]   |   bash stubs/instruments.sh stop
# Run the program with LD_PRELOAD=<this folder>/ptyfix.so so Mono's SerialPort opens the pty.
D=$(cd "$(dirname "$0")" && pwd)
# QUAVOLIO_TTY and QUAVOLIO_IP move the port and the Ethernet instrument (defaults /dev/ttyUSB0, 127.0.0.1).
TTY=${QUAVOLIO_TTY:-/dev/ttyUSB0}
IP=${QUAVOLIO_IP:-127.0.0.1}
SIM=/tmp/quavolio-sim-$(basename $TTY)
PIDS=$SIM.pids
LOG=$SIM.log
EXE=$D/InstrumentSimulator/bin/Release/net48/InstrumentSimulator.exe

stop() {
    [ -f $PIDS ] && for p in $(cat $PIDS); do
        kill $p 2>/dev/null
        for i in $(seq 50); do kill -0 $p 2>/dev/null || break; sleep 0.1; done
    done
    rm -f $PIDS
}

case "$1" in
start)
    shift
    stop
    [ -f "$D/ptyfix.so" ] || gcc -shared -fPIC -o "$D/ptyfix.so" "$D/ptyfix.c" -ldl || exit 1
    [ -f "$EXE" ] || { OUT=$(dotnet build "$D/InstrumentSimulator" -c Release -nologo -v q) || { echo "$OUT"; exit 1; }; }
    if [ $# -eq 0 ]; then
        set -- --rtu "addr=1;hw=0x94;fw=120;hr1=4;hr2=1;sn=10 20 30;tag=ANALOGICO 1;irf23=31.5;irf25=1.25;irf27=2.5;irf29=5;irf31=7.5" \
            --rtu "addr=2;hw=0x98;fw=120;hr1=4;hr2=2;sn=10 20 31;tag=DIGITALE 2;ir4=0xA000;di1=1;di3=1" \
            --rtu "addr=3;hw=1;fw=120;hr1=4;hr2=3;sn=10 20 32;irf3=24.5;irf5=1.5" \
            --rtu "addr=4;hw=18;fw=120;hr1=4;hr2=4;sn=10 20 33" \
            --eth "hw=0xA0;fw=120;irf23=30;irf25=0.5;irf27=9.75"
    fi
    rm -f $TTY $SIM
    socat pty,raw,echo=0,link=$TTY pty,raw,echo=0,link=$SIM </dev/null >/dev/null 2>&1 &
    echo $! > $PIDS
    for i in $(seq 50); do [ -e $TTY ] && [ -e $SIM ] && break; sleep 0.1; done
    mono "$EXE" --serial $SIM --tcp $IP:502 "$@" </dev/null > $LOG 2>&1 &
    echo $! >> $PIDS
    for i in $(seq 100); do grep -q READY $LOG && break; sleep 0.1; done
    grep -q READY $LOG || { cat $LOG; stop; exit 1; }
    echo "instruments ready on $TTY and $IP:502; log $LOG; LD_PRELOAD=$D/ptyfix.so"
    ;;
stop) stop ;;
*) echo "usage: $0 start [simulator args...] | stop"; exit 2 ;;
esac
