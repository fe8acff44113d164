#!/usr/bin/env python3
"""Stand-in for the maker's web site and licence server, which cannot be had here.

The program reaches it through the ServerAddress setting of QuarolioetTics.exe.config: the
web-site and licence addresses of ResourceStrings are that setting followed by a name.
- GET of any address answers a small page: the web site (AppPaths' link, the page opened
  after a profile is saved).
- POST (RemoteClient.SubmitActivation, SubmitRegistration, SubmitVerification) reads and logs
  the form fields, then refuses the request with 403 Forbidden: this server grants no licence.

Usage: python3 licence_server.py [port]    (8642 by default, the port of the setting)
"""
import sys
from http.server import BaseHTTPRequestHandler, HTTPServer
from urllib.parse import parse_qs


class Handler(BaseHTTPRequestHandler):
    def do_GET(self):
        page = ("<html><body><p>Site de Quarolio et Tics (serveur local) : %s</p></body></html>"
                % self.path).encode("utf-8")
        self.send_response(200)
        self.send_header("Content-Type", "text/html; charset=utf-8")
        self.send_header("Content-Length", str(len(page)))
        self.end_headers()
        self.wfile.write(page)

    def do_POST(self):
        body = self.rfile.read(int(self.headers.get("Content-Length", 0))).decode("utf-8", "replace")
        fields = sorted(parse_qs(body, keep_blank_values=True))
        self.log_message("refused %s with fields %s", self.path, ", ".join(fields))
        self.send_error(403, "No licence for this request")


if __name__ == "__main__":
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 8642
    HTTPServer(("localhost", port), Handler).serve_forever()
