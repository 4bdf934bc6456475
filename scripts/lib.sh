# Shared by db.sh, site.sh and stubs.sh (sourced):
#   alive PIDFILE         the process named in PIDFILE runs
#   listening PORT        something accepts on 127.0.0.1:PORT
#   wait_port PORT TRIES  until PORT is listening, checked every half second, at most TRIES times
alive() { [ -f "$1" ] && kill -0 "$(cat "$1")" 2>/dev/null; }
listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
wait_port() {
  for _ in $(seq 1 "$2"); do listening "$1" && return 0; sleep 0.5; done
  echo "nothing answers on 127.0.0.1:$1" >&2
  return 1
}
