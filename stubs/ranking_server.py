#!/usr/bin/env python3
"""Stand-in for the game's ranking server (the real one is not rebuilt here).

Listens on 127.0.0.1 at the port of RankingURL in the game's config file (stkpzle/src/App.config,
or the file given as the first argument) and keeps the entries it is sent in memory.
  GET <address>                                 the ranking as text, one entry a line, best score first
  GET <address>?name=...&score=...&level=...    stores the entry, then answers the ranking the same way
"""
import os, sys, urllib.parse, xml.etree.ElementTree as ET
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

CONFIG = sys.argv[1] if len(sys.argv) > 1 else os.path.join(
    os.path.dirname(os.path.abspath(__file__)), "..", "stkpzle", "src", "App.config")
URL = ET.parse(CONFIG).find("appSettings/add[@key='RankingURL']").get("value")
entries = []  # (score, name, level)


class Ranking(BaseHTTPRequestHandler):
    def do_GET(self):
        query = urllib.parse.parse_qs(urllib.parse.urlsplit(self.path).query)
        if query:
            try:
                entries.append((int(query["score"][0]), query["name"][0], query.get("level", [""])[0]))
            except (KeyError, ValueError):
                self.send_error(400, "name and a whole-number score are needed")
                return
        body = "".join(f"{s} {n} {l}\n" for s, n, l in sorted(entries, key=lambda e: -e[0]))
        data = body.encode("utf-8")
        self.send_response(200)
        self.send_header("Content-Type", "text/plain; charset=utf-8")
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)


if __name__ == "__main__":
    port = urllib.parse.urlsplit(URL).port or 80
    print(f"ranking stand-in on 127.0.0.1:{port} for {URL}", flush=True)
    ThreadingHTTPServer(("127.0.0.1", port), Ranking).serve_forever()
