#!/bin/sh
# Stand-in for the ad service: serves this folder (the sponsor feed affiliates.xml, its blank banners
# and the page an affiliate opens) over HTTP on localhost:8765, where the AffiliatesUrl setting points.
exec python3 -m http.server 8765 --bind 127.0.0.1 --directory "$(dirname "$0")" >/dev/null 2>&1
