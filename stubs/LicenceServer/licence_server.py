#!/usr/bin/env python3
"""Stand-in for the maker's web site, its published files and its licence server, which cannot be had here.

The program reaches it through the ServerAddress setting of QuarolioetTics.exe.config: the
web-site, file and licence addresses of ResourceStrings are that setting followed by a name.
- GET of a name that is a file of the files folder answers that file as it is: the version text
  the update check compares (RemoteClient.CompareRemoteText) and the activity list that
  WeightListForm downloads. Edit the files to publish another version or list.
- GET of any other address answers a small page: the web site (AppPaths' link, the site, help,
  download and version pages the main window opens, the page opened after a profile is saved).
- POST (RemoteClient.SubmitActivation, SubmitRegistration, SubmitVerification) reads and logs
  the form fields, then refuses the request with 403 Forbidden: this server grants no licence.

Usage: python3 licence_server.py [port] [--files FOLDER] [--seconds N]
  port     8642 by default, the port of the setting
  --files  the published files (site/ beside this script by default)
  --seconds  stop by itself after N seconds (tests bound it so)
It listens on this machine only (localhost).
"""
import argparse
import os
import threading
from http.server import BaseHTTPRequestHandler, HTTPServer
from urllib.parse import parse_qs, unquote, urlsplit


class Handler(BaseHTTPRequestHandler):
    files = None

    def do_GET(self):
        name = unquote(urlsplit(self.path).path).lstrip("/")
        published = os.path.join(self.files, name)
        if name and "/" not in name and os.path.isfile(published):
            with open(published, "rb") as f:
                body = f.read()
            kind = "application/octet-stream"
        else:
            body = ("<html><body><p>Site de Quarolio et Tics (serveur local) : %s</p></body></html>"
                    % self.path).encode("utf-8")
            kind = "text/html; charset=utf-8"
        self.send_response(200)
        self.send_header("Content-Type", kind)
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def do_POST(self):
        body = self.rfile.read(int(self.headers.get("Content-Length", 0))).decode("utf-8", "replace")
        fields = sorted(parse_qs(body, keep_blank_values=True))
        self.log_message("refused %s with fields %s", self.path, ", ".join(fields))
        self.send_error(403, "No licence for this request")


if __name__ == "__main__":
    arguments = argparse.ArgumentParser()
    arguments.add_argument("port", nargs="?", type=int, default=8642)
    arguments.add_argument("--files", default=os.path.join(os.path.dirname(os.path.abspath(__file__)), "site"))
    arguments.add_argument("--seconds", type=float)
    options = arguments.parse_args()
    Handler.files = options.files
    server = HTTPServer(("localhost", options.port), Handler)
    if options.seconds:
        threading.Timer(options.seconds, server.shutdown).start()
    server.serve_forever()
