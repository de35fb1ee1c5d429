#!/bin/bash
# ./run.sh build | start | test
# build: the program, the stand-ins and the tests. start: the stand-ins, then the program.
# test: the stand-ins and Xvfb, then the tests; all are stopped afterwards.
set -e -o pipefail
cd "$(dirname "$0")"
ROOT=$PWD
BIN=$ROOT/src/bin/Release
export MONO_IOMAP=all BROWSER=$ROOT/stubs/browser/browser

build() {
    dotnet build -nologo -v q -clp:NoSummary -c Release src/AutomatikWebpageKonfig.vbproj
    dotnet build -nologo -v q -clp:NoSummary -c Release -o "$BIN/stubs" stubs/server/Server.vbproj
    dotnet build -nologo -v q -clp:NoSummary -c Release -o "$BIN/Nvu" stubs/nvu/Nvu.vbproj
    gcc -shared -fPIC -O2 -o "$BIN/libkernel32.so" stubs/kernel32/kernel32.c
    gcc -shared -fPIC -O2 -o "$BIN/libopen-url.so" stubs/browser/open-url.c
}

# The portal's name is pointed at this machine (shared/site-protocol.md); each run works on a copy
# of stubs/data.
stubs_up() {
    grep -q "awk.example" /etc/hosts || echo "127.0.0.1 awk.example" >> /etc/hosts
    export AWK_WORK=$(mktemp -d /tmp/awk-site.XXXXXX)
    cp -r stubs/data/. "$AWK_WORK"
    mono "$BIN/stubs/Server.exe" "$AWK_WORK" > "$AWK_WORK.server.log" 2>&1 &
    SERVER_PID=$!
    /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -w -d "$AWK_WORK/www" -u awkftp -P ftp123 > "$AWK_WORK.ftp.log" 2>&1 &
    FTP_PID=$!
    trap 'kill $SERVER_PID $FTP_PID ${XVFB_PID:-} 2>/dev/null; rm -rf "$AWK_WORK" "$AWK_WORK".*.log' EXIT
    for i in $(seq 50); do
        curl -s -o /dev/null http://localhost/awk/settings.ini && (echo > /dev/tcp/127.0.0.1/21) 2>/dev/null && return
        sleep 0.2
    done
    echo "stand-ins did not start" >&2; exit 1
}

# Without a display, the program gets a virtual one (Xvfb).
display_up() {
    if [ -z "$DISPLAY" ]; then
        Xvfb :97 -screen 0 1280x1024x24 -noreset > /dev/null 2>&1 &
        XVFB_PID=$!
        export DISPLAY=:97
        echo "virtual display $DISPLAY"
    fi
}

case "$1" in
    build) build ;;
    start)
        build
        display_up
        stubs_up
        LD_PRELOAD="$BIN/libopen-url.so" mono "$BIN/AutomatikWebpageKonfig.exe" ;;
    test)
        build
        dotnet build -nologo -v q -clp:NoSummary -c Release tests/AutomatikWebpageKonfig.Tests.vbproj
        cp -r "$BIN/libkernel32.so" "$BIN/Nvu" tests/bin/Release/
        display_up
        stubs_up
        status=0
        log=$AWK_WORK.test.log
        : > "$log"
        LD_PRELOAD="$BIN/libopen-url.so" mono tests/bin/Release/xunit.console.exe tests/bin/Release/AutomatikWebpageKonfig.Tests.dll -parallel none -noshadow -diagnostics "${@:2}" > "$log" 2>&1 &
        runner=$!
        tail -n +1 -f --pid=$runner "$log" &
        tailer=$!
        # Mono now and then hangs unloading the tests' app domain once the last test has finished
        # (its timer thread dies of the unload's thread abort); all results are out by then.
        until ! kill -0 $runner 2>/dev/null || grep -q "Finished:" "$log"; do sleep 1; done
        for i in $(seq 60); do kill -0 $runner 2>/dev/null || break; sleep 1; done
        kill -9 $runner 2>/dev/null && echo "runner hung after the last test; stopped"
        wait $runner 2>/dev/null || status=$?
        wait $tailer
        # The runner's totals as a plain closing line, failures included; where it hung, the count
        # it found and its [FAIL] lines.
        if grep -q "Total: " "$log"; then
            sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/echo "tests: $((\1-\2-\3)) passed, $((\2+\3)) failed"/p' "$log" | sh
        elif grep -q "Finished:" "$log"; then
            found=$(sed -n 's/.*Discovered: .*(found \([0-9]*\) .*/\1/p' "$log")
            failed=$(grep -c "\[FAIL\]" "$log" || true)
            echo "tests: $((found-failed)) passed, $failed failed"
            status=$((failed > 0))
        fi
        exit $status ;;
    *) echo "usage: ./run.sh build | start | test" >&2; exit 2 ;;
esac
