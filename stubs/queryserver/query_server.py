#!/usr/bin/env python3
"""Stand-in for the radio query server (the web script NormeTro's My.Settings.Server names).

Answers GET <any path>?radio=NAME with the stream address of that station as plain text,
or an empty answer for an unknown station. The stations come from a table file, one
"name;address" a line (lines starting with # are skipped), read again for each query.

    python3 query_server.py [port] [table]     (port 0 = a free one; table: stations.txt here)

Listens on 127.0.0.1 only and prints the address to give My.Settings.Server as its first line.
"""
import http.server, os, sys, urllib.parse

port = int(sys.argv[1]) if len(sys.argv) > 1 else 8351
table = sys.argv[2] if len(sys.argv) > 2 else os.path.join(os.path.dirname(os.path.abspath(__file__)), "stations.txt")

def lookup(name):
    with open(table, encoding="utf-8") as f:
        for line in f:
            if ";" in line and not line.startswith("#"):
                station, url = line.rstrip("\r\n").split(";", 1)
                if station.strip().lower() == name.strip().lower():
                    return url.strip()
    return ""

class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        query = urllib.parse.parse_qs(urllib.parse.urlsplit(self.path).query)
        body = lookup(query.get("radio", [""])[0]).encode("utf-8")
        self.send_response(200)
        self.send_header("Content-Type", "text/plain; charset=utf-8")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

server = http.server.HTTPServer(("127.0.0.1", port), Handler)
print("http://127.0.0.1:%d/drucker/db/query.php" % server.server_address[1], flush=True)
server.serve_forever()
