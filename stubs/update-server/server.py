#!/usr/bin/env python3
# Stand-in for the update server (setup-updates.example and www.setup-updates.example),
# on 127.0.0.1:80: serves the version text from the file "version" beside it, with no
# newline, and the updater stand-in built from stubs/alikeUpdater.
import http.server
import os

here = os.path.dirname(os.path.abspath(__file__))
files = {
    "/alike/other/alikeSETUP/version": os.path.join(here, "version"),
    "/alike/other/alikeUpdater": os.path.join(here, "..", "alikeUpdater", "bin", "Debug", "net48", "alikeUpdater.exe"),
}


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        try:
            with open(files[self.path], "rb") as f:
                body = f.read()
        except (KeyError, OSError):
            self.send_error(404)
            return
        if self.path.endswith("/version"):
            body = body.strip()
        self.send_response(200)
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


http.server.ThreadingHTTPServer(("127.0.0.1", 80), Handler).serve_forever()
