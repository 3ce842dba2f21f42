#!/usr/bin/env python3
"""Stand-in for the web site www.horse-tracker.example, which can't be reached from here.

Serves the files of stubs/www/ by the path of each request on 127.0.0.1 (port 8080, or the
first argument). The program reaches it with http_proxy=http://127.0.0.1:8080, with no
change to its code.
"""
import functools, http.server, os, sys, urllib.parse


class Handler(http.server.SimpleHTTPRequestHandler):
    def translate_path(self, path):
        # Through a proxy the request names the whole URL: keep its path alone.
        return super().translate_path(urllib.parse.urlsplit(path).path)


port = int(sys.argv[1]) if len(sys.argv) > 1 else 8080
folder = os.path.join(os.path.dirname(os.path.abspath(__file__)), "www")
http.server.ThreadingHTTPServer(("127.0.0.1", port),
                                functools.partial(Handler, directory=folder)).serve_forever()
