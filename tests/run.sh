#!/bin/bash
# Builds once, then runs each test method in its own test host (the program keeps its state in
# module globals). A host that died or hung without a result (a native crash in Mono's graphics
# libraries, or X events taken by the comm thread's DoEvents) is started again, up to three
# times; failed assertions are not retried.
cd "$(dirname "$0")/.."
dotnet build tests/AWMulti.Tests.vbproj -nologo -v q || exit 1
passed=0; failed=0
tests=$(dotnet test tests/AWMulti.Tests.vbproj --no-build --list-tests 2>/dev/null | grep -oE "^\s+AW_Multi\.[A-Za-z_]+\.[A-Za-z0-9_]+" | sort -u)
for t in $tests; do
    for try in 1 2 3; do
        log=$(timeout -k 10 300 dotnet test tests/AWMulti.Tests.vbproj --no-build --filter "FullyQualifiedName=$t" 2>&1)
        summary=$(echo "$log" | grep -E "^(Passed|Failed)! ")
        echo "$log" | grep -q "Test Run Aborted" && summary=""
        [ -n "$summary" ] && break
        echo "$t: test host ended without a result (try $try)"
    done
    echo "$log" | grep -E "^\s+Failed |Assert|Expected|Actual|Error Message" | head -40
    p=$(echo "$summary" | sed -nE 's/.*Passed: +([0-9]+).*/\1/p'); f=$(echo "$summary" | sed -nE 's/.*Failed: +([0-9]+).*/\1/p')
    echo "$t: ${p:-0} passed, ${f:-1} failed"
    passed=$((passed + ${p:-0})); failed=$((failed + ${f:-1}))
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] && [ "$passed" != 0 ]
