#!/usr/bin/env python3
"""Stand-in for the agency's web site, which hands out web reservations and payments and takes
the answer messages. Python 3 standard library only.

    python3 website.py PORT FOLDER

FOLDER/reservations/*.xml hold <Reservations> documents and FOLDER/payments/*.xml <CashReceipts>
documents, as the site would export them. Every request is a POST of
<Export><LastExportDate>yyyy-MM-dd HH:mm:ss</LastExportDate></Export> (an empty body asks for all):

    POST /reservations   the BusinessCases whose ExportDate is later, in one <Reservations>
    POST /payments       the CashReceipts whose Web_TransferDate is later, in one <CashReceipts>
    POST /answers        keeps the answer message in FOLDER/answers/, numbered in arrival order
    GET  /answers        every answer kept so far, in one <answers> document
"""
import datetime
import glob
import http.server
import os
import sys
import threading
import xml.etree.ElementTree as ET

LOCK = threading.Lock()
WEB_FORMAT = '%m/%d/%Y %H:%M:%S'


def exported_after(folder, item, date_element, since):
    items = []
    for path in sorted(glob.glob(os.path.join(folder, '*.xml'))):
        for element in ET.parse(path).getroot().iter(item):
            if since is None or datetime.datetime.strptime(element.findtext(date_element), WEB_FORMAT) > since:
                items.append(ET.tostring(element, encoding='unicode'))
    return items


class Handler(http.server.BaseHTTPRequestHandler):
    def reply(self, text):
        data = text.encode('utf-8')
        self.send_response(200)
        self.send_header('Content-Type', 'text/xml; charset=utf-8')
        self.send_header('Content-Length', str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    def do_POST(self):
        body = self.rfile.read(int(self.headers.get('Content-Length') or 0)).decode('utf-8-sig')
        folder = self.server.folder
        if self.path == '/answers':
            with LOCK:
                os.makedirs(os.path.join(folder, 'answers'), exist_ok=True)
                count = len(os.listdir(os.path.join(folder, 'answers')))
                with open(os.path.join(folder, 'answers', '%06d.xml' % (count + 1)), 'w', encoding='utf-8') as f:
                    f.write(body)
            return self.reply('<answer>OK</answer>')
        since_text = ET.fromstring(body).findtext('LastExportDate') if body.strip() else None
        since = datetime.datetime.strptime(since_text, '%Y-%m-%d %H:%M:%S') if since_text else None
        if self.path == '/reservations':
            items = exported_after(os.path.join(folder, 'reservations'), 'BusinessCase', 'ExportDate', since)
            return self.reply('<Reservations>%s</Reservations>' % ''.join(items))
        if self.path == '/payments':
            items = exported_after(os.path.join(folder, 'payments'), 'CashReceipt', 'Web_TransferDate', since)
            return self.reply('<CashReceipts>%s</CashReceipts>' % ''.join(items))
        self.send_error(404)

    def do_GET(self):
        if self.path != '/answers':
            return self.send_error(404)
        answers = []
        with LOCK:
            for path in sorted(glob.glob(os.path.join(self.server.folder, 'answers', '*.xml'))):
                answers.append(ET.tostring(ET.parse(path).getroot(), encoding='unicode'))
        self.reply('<answers>%s</answers>' % ''.join(answers))

    def log_message(self, *args):
        pass


def main():
    server = http.server.ThreadingHTTPServer(('127.0.0.1', int(sys.argv[1])), Handler)
    server.folder = sys.argv[2]
    print('Web site stand-in listening on http://127.0.0.1:%s/ (%s)' % (sys.argv[1], sys.argv[2]), flush=True)
    server.serve_forever()


if __name__ == '__main__':
    main()
