#!/usr/bin/env bash
# Start command for the programs with a controller plugged in: starts the controller stand-in
# (stubs/ControllerStandIn) with the given options, waits until it is ready, runs the program under
# mono with the pseudo-terminal preload (stubs/native), and stops the stand-in when the program ends.
# Usage: stubs/with-controller.sh [stand-in options] -- path/to/Program.exe [program arguments]
# The stand-in's request log goes to $CONTROLLER_STANDIN_LOG (default /tmp/controller-standin.log);
# it announces itself in $CONTROLLER_STANDIN_DIR (default: a new folder for this run).
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
options=()
while [[ $# -gt 0 && $1 != -- ]]; do options+=("$1"); shift; done
[[ $# -gt 1 ]] || { echo "usage: $0 [stand-in options] -- Program.exe [arguments]" >&2; exit 2; }
shift
sh "$here/native/build.sh"
standin=$here/ControllerStandIn/bin/Debug/net48/ControllerStandIn.exe
[[ -f $standin ]] || dotnet build "$here/ControllerStandIn/ControllerStandIn.csproj" > /dev/null
log=${CONTROLLER_STANDIN_LOG:-/tmp/controller-standin.log}
# A folder of its own, so that only this program sees this stand-in (unless the caller sets one).
export CONTROLLER_STANDIN_DIR=${CONTROLLER_STANDIN_DIR:-$(mktemp -d /tmp/controller-standin.XXXXXX)}
mono "$standin" "${options[@]}" > "$log" 2>&1 &
pid=$!
trap 'kill $pid 2> /dev/null || true' EXIT
until grep -q '^ready on' "$log"; do
  kill -0 $pid 2> /dev/null || { cat "$log" >&2; exit 1; }
  sleep 0.2
done
head -1 "$log"
LD_PRELOAD="$here/native/libptypreload.so${LD_PRELOAD:+:$LD_PRELOAD}" MONO_IOMAP=all mono "$@" &
app=$!
trap 'kill $app $pid 2> /dev/null || true' EXIT
trap 'exit 143' TERM INT HUP
wait $app
