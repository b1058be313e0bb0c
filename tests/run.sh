#!/bin/bash
# Builds once, then runs each test class in its own test host (the program keeps its state in
# module globals). A class whose host died or hung without a result (a native crash in Mono's
# graphics libraries, or X events taken by the comm thread's DoEvents) is run once more; failed
# assertions are not.
cd "$(dirname "$0")/.."
dotnet build tests/AWMulti.Tests.vbproj -nologo -v q || exit 1
passed=0; failed=0
for cls in $(grep -ho "^Public Class [A-Za-z]*Tests" tests/*.vb | awk '{print $3}'); do
    for try in 1 2; do
        log=$(timeout -k 10 300 dotnet test tests/AWMulti.Tests.vbproj --no-build --filter "FullyQualifiedName~AW_Multi.$cls." 2>&1)
        summary=$(echo "$log" | grep -E "^(Passed|Failed)! ")
        [ -n "$summary" ] && break
        echo "$cls: test host ended without a result (try $try)"; echo "$log" | tail -5
    done
    echo "$log" | grep -E "^\s+Failed |Assert|Expected|Actual|Error Message" | head -40
    echo "$cls: ${summary:-no result}"
    p=$(echo "$summary" | sed -nE 's/.*Passed: +([0-9]+).*/\1/p'); f=$(echo "$summary" | sed -nE 's/.*Failed: +([0-9]+).*/\1/p')
    passed=$((passed + ${p:-0})); failed=$((failed + ${f:-1}))
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] && [ "$passed" != 0 ]
