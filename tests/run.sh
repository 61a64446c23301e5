#!/usr/bin/env bash
# The test command: builds the program, the stand-ins and the tests, starts the simulated instruments
# and runs the tests under Xvfb. QUAVOLIO_TTY, QUAVOLIO_IP and QUAVOLIO_DISPLAY move the port, the
# Ethernet instrument and the display (defaults /dev/ttyUSB0, 127.0.0.1, :97).
set -euo pipefail
cd "$(dirname "$0")/.."
export QUAVOLIO_TTY=${QUAVOLIO_TTY:-/dev/ttyUSB0} QUAVOLIO_IP=${QUAVOLIO_IP:-127.0.0.1}
dotnet build tests/QUAVOLIO.Tests -nologo -v q
# The runner sits beside the tests, so the program finds its Data folder at Application.StartupPath,
# and runs them in its own domain with the tests' configuration, which holds the program's settings.
BIN=tests/QUAVOLIO.Tests/bin/Debug/net48
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.{console.exe,runner.*.dll} $BIN/
cp $BIN/QUAVOLIO.Tests.dll.config $BIN/xunit.console.exe.config
bash stubs/instruments.sh start \
    --rtu "addr=1;hw=0x94;fw=120;hr1=4;hr2=1;sn=10 20 30;tag=ANALOGICO 1;irf23=31.5;irf25=1.25;irf27=2.5;ir3=0xFFFE" \
    --rtu "addr=2;hw=0x98;fw=120;hr1=4;hr2=2;sn=10 20 31;tag=DIGITALE 2;ir4=0xA000;di1=1" \
    --rtu "addr=4;hw=1;fw=120;sn=10 20 34;irf3=24.5;irf5=1.5;hr2=3;hr5=-200;hr6=1370;hr11=1;hr20=4;hr66=1;hr89=20000;hr9=10000" \
    --rtu "addr=5;hw=18;fw=120;sn=10 20 35;hr1=4;hr2=5;hr18=15;hrf7=10000;irf5=50" \
    --rtu "addr=6;hw=0x99;fw=120;sn=10 20 36;tag=VECCHIO" \
    --rtu "addr=7;hw=0x9A;fw=120;sn=10 20 37" \
    --rtu "addr=11;irf25=1.25;ms=15" \
    --eth "hw=0xA0;fw=120;hr2=1;irf23=30;irf25=0.5"
Xvfb ${QUAVOLIO_DISPLAY:-:97} -screen 0 1280x1024x24 >/dev/null 2>&1 &
XVFB=$!
trap 'bash stubs/instruments.sh stop; kill $XVFB' EXIT
export LANG=it_IT.UTF-8 DISPLAY=${QUAVOLIO_DISPLAY:-:97} MONO_IOMAP=all LD_PRELOAD=$PWD/stubs/ptyfix.so
set +e
mono $BIN/xunit.console.exe $BIN/QUAVOLIO.Tests.dll -noshadow -appdomains denied -parallel none "$@" | tee /tmp/quavolio-tests-$(basename $QUAVOLIO_TTY).out
RC=${PIPESTATUS[0]}
unset LD_PRELOAD
python3 -c "
import re,sys
m=re.search(r'Total: (\d+), Errors: (\d+), Failed: (\d+), Skipped: (\d+)',open('/tmp/quavolio-tests-'+'$(basename $QUAVOLIO_TTY)'+'.out').read())
t,e,f,s=map(int,m.groups()); print(f'{t-e-f-s} passed, {e+f} failed, {s} skipped')" || true
exit $RC
