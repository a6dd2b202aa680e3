# Sourced by start.sh and test.sh: starts the stand-ins of this folder where they are not running yet
# and points the program at them. Their pids are left in standin_pids.
here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
standin_pids=""
# The web stand-in serves www/ on 127.0.0.1:18080 and is the program's HTTP proxy, so the program's
# fixed web addresses reach it; Mono's WebClient honours http_proxy.
if ! (exec 3<>/dev/tcp/127.0.0.1/18080) 2>/dev/null; then
  mono "$here/bin/Release/net48/WebServer.exe" 18080 "$here/www" >/dev/null 2>&1 </dev/null &
  standin_pids="$!"
  for attempt in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/18080) 2>/dev/null && break; sleep 0.2; done
fi
export http_proxy=http://127.0.0.1:18080
# RunDll32.exe, which Shell looks up on PATH.
export PATH="$here:$PATH"
# A display of its own where there is none.
if [ -z "$DISPLAY" ]; then
  exec 4< <(exec Xvfb -displayfd 1 -screen 0 1280x1024x24 2>/dev/null </dev/null)
  standin_pids="$standin_pids $!"
  read -r display <&4
  export DISPLAY=":$display"
fi
