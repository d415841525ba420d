#!/usr/bin/env python3
"""Stand-in for the portal and list servers OnlineMedia talks to (tracking.php, ad.php,
advertisement.php, and the list host's UpdateList.txt with the list files it names).

It listens on 127.0.0.1 only. The program reaches it through http_proxy, so requests arrive with
the whole address, such as `GET http://www.portal.example/ad.php`; only the path is looked at.

    python3 portal.py PORT LISTS_FOLDER
"""
import os
import sys
import urllib.parse
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

HERE = os.path.dirname(os.path.abspath(__file__))
TRACKED = os.path.join(HERE, "tracked.txt")


class Portal(BaseHTTPRequestHandler):
    lists = "."

    def do_GET(self):
        url = urllib.parse.urlsplit(self.path)
        name = urllib.parse.unquote(url.path).lstrip("/")
        if name == "tracking.php":
            guid = urllib.parse.parse_qs(url.query).get("GUID", [""])[0]
            self.log_message("tracked GUID %s", guid)
            with open(TRACKED, "a") as f:
                f.write(guid + "\n")
            self.answer(b"OK", "text/plain")
        elif name == "ad.php":
            with open(os.path.join(HERE, "ad.png"), "rb") as f:
                self.answer(f.read(), "image/png")
        elif name == "advertisement.php":
            self.answer(b"<html><body><h1>Advertiser</h1><p>Our offer.</p></body></html>", "text/html")
        elif name == "UpdateList.txt":
            files = sorted(n for n in os.listdir(self.lists) if os.path.isfile(os.path.join(self.lists, n)))
            self.answer("".join(n + "\r\n" for n in files).encode(), "text/plain")
        elif name in os.listdir(self.lists) and os.path.isfile(os.path.join(self.lists, name)):
            with open(os.path.join(self.lists, name), "rb") as f:
                self.answer(f.read(), "application/octet-stream")
        else:
            self.send_error(404)

    def answer(self, body, kind):
        self.send_response(200)
        self.send_header("Content-Type", kind)
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


if __name__ == "__main__":
    Portal.lists = sys.argv[2]
    ThreadingHTTPServer(("127.0.0.1", int(sys.argv[1])), Portal).serve_forever()
