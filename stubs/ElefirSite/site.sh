# Sourced by start.sh and test.sh: builds and starts the stand-in for the program's web site in
# the background, points http_proxy at it and stops it on exit. ELEFIR_NEWEST_VERSION is the
# newest version it offers (default 1.0.0.0, the program's own).
dotnet build stubs/ElefirSite/ElefirSite.vbproj -nologo -v q
SITE_OUT=$(mktemp)
mono stubs/ElefirSite/bin/Debug/net48/ElefirSite.exe "${ELEFIR_NEWEST_VERSION:-1.0.0.0}" > "$SITE_OUT" &
SITE_PID=$!
trap 'kill $SITE_PID; rm -f "$SITE_OUT"' EXIT
while [ ! -s "$SITE_OUT" ] && kill -0 $SITE_PID; do sleep 0.1; done
export http_proxy=$(head -n 1 "$SITE_OUT")
