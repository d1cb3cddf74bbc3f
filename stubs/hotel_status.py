# Stand-in for the hotel's status web server (http://hotel-status.example/), not the real site.
# statustext.php answers the stand-in hotel server's state exactly as the file "state" in
# $TELROREX_STUBS holds it (the site-script stand-ins and the tests write Online or Offline there),
# and is down (503) while that file is missing; the three status images answer a blank placeholder.
# Listens on 127.0.0.1 port 80 only.
import os
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

STATE = os.path.join(os.environ['TELROREX_STUBS'], 'state')
BLANK = open(os.path.join(os.path.dirname(os.path.abspath(__file__)), 'blank.png'), 'rb').read()
IMAGES = ('/statusimg.php', '/statusimg_small.php', '/statusimg_web.php')


class Handler(BaseHTTPRequestHandler):
    def do_GET(self):
        page = self.path.split('?')[0]
        if page == '/statustext.php':
            if not os.path.exists(STATE):
                self.send_error(503)
                return
            with open(STATE, 'rb') as f:
                body, kind = f.read(), 'text/html'
        elif page in IMAGES:
            body, kind = BLANK, 'image/png'
        else:
            self.send_error(404)
            return
        self.send_response(200)
        self.send_header('Content-Type', kind)
        self.send_header('Content-Length', str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def log_message(self, *args):
        pass


ThreadingHTTPServer(('127.0.0.1', 80), Handler).serve_forever()
