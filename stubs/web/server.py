#!/usr/bin/env python3
"""Stand-in for the web servers the player asks: the CyraTor update server and the online album
catalogue. It listens on 127.0.0.1 and is reached as the program's HTTP proxy (http_proxy), so each
request arrives with its full URL and is answered by host and path.

- www.cyrator.com: the files under www.cyrator.com/ beside this script, by path.
- the catalogue (fai.music.metaservices.microsoft.com and images.metaservices.microsoft.com): one
  album a cover image in catalogue/, named "Artist - Album.png".

Usage: server.py PORT
"""
import os
import sys
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import parse_qs, quote, unquote, urlsplit
from xml.sax.saxutils import escape

HERE = os.path.dirname(os.path.abspath(__file__))
SITE = os.path.join(HERE, 'www.cyrator.com')
CATALOGUE = os.path.join(HERE, 'catalogue')


def albums():
    """(id, artist, title, file name) for each cover in the catalogue, numbered from 1."""
    names = sorted(n for n in os.listdir(CATALOGUE) if ' - ' in n)
    return [(i + 1,) + tuple(os.path.splitext(n)[0].split(' - ', 1)) + (n,) for i, n in enumerate(names)]


def search(query):
    words = query.get('SearchString', [''])[0].lower().split()
    most = int(query.get('maxNumberOfResults', ['100'])[0])
    found = [a for a in albums() if all(w in (a[1] + ' ' + a[2]).lower() for w in words)][:most]
    return '<Results>%s</Results>' % ''.join(
        '<Result><albumPerformer>%s</albumPerformer><albumFullTitle>%s</albumFullTitle>'
        '<id_album>%d</id_album></Result>' % (escape(artist), escape(title), number)
        for number, artist, title, _ in found)


def details(query):
    wanted = query.get('albumId', [''])[0]
    for number, _, _, name in albums():
        if str(number) == wanted:
            return '<Album><LargeCoverArtURL>%s</LargeCoverArtURL><SmallCoverArtURL>%s</SmallCoverArtURL></Album>' % (
                quote(name), quote(name))
    return None


def inside(folder, path):
    """The file that path names under folder, or None."""
    full = os.path.join(folder, unquote(path).lstrip('/'))
    return full if os.path.isfile(full) else None


class Handler(BaseHTTPRequestHandler):
    def do_GET(self):
        url = urlsplit(self.path)
        host = (url.hostname or self.headers.get('Host', '').split(':')[0]).lower()
        query = parse_qs(url.query)
        body, kind = None, 'text/xml'
        if host == 'www.cyrator.com':
            found = inside(SITE, url.path)
            if found:
                body, kind = open(found, 'rb').read(), 'text/plain'
        elif host == 'fai.music.metaservices.microsoft.com':
            if url.path.endswith('/Search.aspx'):
                body = search(query)
            elif url.path.endswith('/GetAlbumDetailsFromAlbumId.aspx'):
                body = details(query)
        elif host == 'images.metaservices.microsoft.com' and url.path.startswith('/cover/'):
            found = inside(CATALOGUE, url.path[len('/cover/'):])
            if found:
                body, kind = open(found, 'rb').read(), 'image/png'
        if body is None:
            self.send_error(404)
            return
        if isinstance(body, str):
            body = body.encode('utf-8')
        self.send_response(200)
        self.send_header('Content-Type', kind)
        self.send_header('Content-Length', str(len(body)))
        self.end_headers()
        self.wfile.write(body)


if __name__ == '__main__':
    ThreadingHTTPServer(('127.0.0.1', int(sys.argv[1])), Handler).serve_forever()
