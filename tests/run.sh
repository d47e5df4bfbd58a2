#!/usr/bin/env bash
# Runs every test project's built tests under Mono and Xvfb, each from a copy of its output
# folder in a new temporary directory (the program reads and writes beside its exe).
set -u
# The program is French (culture fr-FR; its files in the default encoding, UTF-8 here): its
# backups name the weekday folders by the day names.
export LANG=fr_FR.UTF-8
cd "$(dirname "$0")"
runner="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0; failed=0; status=0
for project in migration.Tests EmploiSuivi.Tests; do
    [ -d "$project/bin/Debug/net48" ] || continue
    work="$(mktemp -d)"
    cp -r "$project/bin/Debug/net48/." "$work/"
    out="$work/xunit.log"
    (cd "$work" && xvfb-run -a -s "-screen 0 1600x1000x24" mono "$runner" "$project.dll" -parallel none -noshadow) 2>&1 | tee "$out"
    [ "${PIPESTATUS[0]}" -eq 0 ] || status=1
    line="$(grep -E "^ +$project +Total:" "$out" | tail -1)"
    total="$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line")"
    bad="$(sed -E 's/.*Errors: ([0-9]+), Failed: ([0-9]+).*/\1+\2/' <<<"$line")"
    if [ -z "$line" ]; then status=1; continue; fi
    failed=$((failed + bad)); passed=$((passed + total - bad))
    rm -rf "$work"
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$passed" -gt 0 ] || status=1
exit $status
