#!/usr/bin/env python3
"""Stand-in for the insurer's travel insurance SOAP service (RPC/encoded), with the three operations
the project calls: Teszt, Elozetes (quote) and Kotvenyesit (policy). Every answer is computed from
the request. Python 3 standard library only.

    python3 insurer.py PORT

The premium: for a cancellation insurance (BiztOssz given) 3% of BiztOssz, which needs VasarlasNapja;
otherwise 800 a day for each insured person, three times that outside Europe (Vilag "3") and half
as much again with the sport addition (Sport "1"). A coupon code is answered as a discount line.
The policy number is made of the partner code, the first day and a checksum of the policy data;
the two PDFs are one-page documents naming the policy and the insured.
"""
import base64
import datetime
import http.server
import sys
import xml.etree.ElementTree as ET
import zlib

SOAP = 'http://schemas.xmlsoap.org/soap/envelope/'
ENC = 'http://schemas.xmlsoap.org/soap/encoding/'
OPERATIONS = 'urn:CigUtasIntf-IObtevioUtas'
TYPES = 'urn:CigUtasIntf'


def local(tag):
    return tag.rsplit('}', 1)[-1]


class Request:
    """The operation element of an RPC/encoded body, with href references resolved."""

    def __init__(self, body):
        root = ET.fromstring(body)
        self.body = root.find('{%s}Body' % SOAP)
        self.ids = {e.get('id'): e for e in self.body.iter() if e.get('id')}
        self.operation = next(iter(self.body))

    def resolve(self, element):
        while element is not None and element.get('href'):
            element = self.ids[element.get('href').lstrip('#')]
        return element

    def struct(self, element):
        element = self.resolve(element)
        return {local(child.tag): self.resolve(child) for child in element}

    def text(self, fields, name):
        element = fields.get(name)
        return (element.text or '') if element is not None else ''


def days(fields, req):
    start = datetime.datetime.strptime(req.text(fields, 'KockVisKezd'), '%Y.%m.%d.')
    end = datetime.datetime.strptime(req.text(fields, 'KockVisVeg'), '%Y.%m.%d.')
    return (end - start).days + 1


def quote(req):
    policy = req.struct(req.operation.find('Bemenet'))
    insured = list(req.resolve(policy['Biztositott'])) if 'Biztositott' in policy else []
    error = ''
    if req.text(policy, 'BiztOssz'):
        premium = round(float(req.text(policy, 'BiztOssz')) * 3 / 100)
        if not req.text(policy, 'VasarlasNapja'):
            error = 'VasarlasNapja hianyzik'
    else:
        premium = 800 * len(insured) * days(policy, req)
        if req.text(policy, 'Vilag') == '3':
            premium *= 3
        if req.text(policy, 'Sport') == '1':
            premium = premium * 3 // 2
    if not insured:
        error = 'Nincs biztositott'
    discounts = ['Kupon: ' + req.text(policy, 'KuponKod')] if req.text(policy, 'KuponKod') else []
    return policy, insured, premium, discounts, error


def pdf(lines):
    text = ' '.join('(%s) Tj 0 -16 Td' % l.replace('(', '').replace(')', '') for l in lines)
    stream = 'BT /F1 12 Tf 50 780 Td %s ET' % text
    return ('%%PDF-1.4\n1 0 obj<</Type/Catalog/Pages 2 0 R>>endobj\n2 0 obj<</Type/Pages/Kids[3 0 R]/Count 1>>endobj\n'
            '3 0 obj<</Type/Page/Parent 2 0 R/MediaBox[0 0 595 842]/Contents 4 0 R/Resources<</Font<</F1 5 0 R>>>>>>endobj\n'
            '4 0 obj<</Length %d>>stream\n%s\nendstream endobj\n5 0 obj<</Type/Font/Subtype/Type1/BaseFont/Helvetica>>endobj\n'
            'trailer<</Root 1 0 R>>\n%%%%EOF\n' % (len(stream), stream)).encode('latin-1', 'replace')


def envelope(operation, result_xml, extra=''):
    return ('<?xml version="1.0" encoding="utf-8"?>'
            '<soap:Envelope xmlns:soap="%s" xmlns:soapenc="%s" xmlns:xsd="http://www.w3.org/2001/XMLSchema" '
            'xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance" xmlns:tns="%s" xmlns:types="%s">'
            '<soap:Body soap:encodingStyle="%s"><tns:%sResponse>%s</tns:%sResponse>%s</soap:Body></soap:Envelope>'
            % (SOAP, ENC, OPERATIONS, TYPES, ENC, operation, result_xml, operation, extra))


def escape(text):
    return text.replace('&', '&amp;').replace('<', '&lt;').replace('>', '&gt;')


def answer(body):
    req = Request(body)
    operation = local(req.operation.tag)
    if operation == 'Teszt':
        return envelope(operation, '<return xsi:type="xsd:string">OK!</return>')
    policy, insured, premium, discounts, error = quote(req)
    if operation == 'Elozetes':
        items = ''.join('<Item xsi:type="xsd:string">%s</Item>' % escape(d) for d in discounts)
        return envelope(operation, '<return href="#id1" />',
                        '<types:Eredmeny id="id1" xsi:type="types:Eredmeny"><BiztDij xsi:type="xsd:unsignedInt">%d</BiztDij>'
                        '<Kedvezmeny href="#id2" /><Hiba xsi:type="xsd:string">%s</Hiba></types:Eredmeny>'
                        '<soapenc:Array id="id2" soapenc:arrayType="xsd:string[%d]">%s</soapenc:Array>'
                        % (premium, escape(error), len(discounts), items))
    if operation == 'Kotvenyesit':
        names = [req.text(req.struct(p), 'VezNev') + ' ' + req.text(req.struct(p), 'KerNev') for p in insured]
        data = '|'.join([req.text(policy, 'Nev'), req.text(policy, 'KockVisKezd'), req.text(policy, 'KockVisVeg')] + names)
        number = '%s-%s-%08X' % (req.text(policy, 'PartnerKod'), req.text(policy, 'KockVisKezd').replace('.', ''), zlib.crc32(data.encode('utf-8')))
        policy_pdf = pdf(['Kotveny ' + number, req.text(policy, 'Nev'), 'Dij: %d' % premium] + names)
        cover_pdf = pdf(['Fedezetigazolas ' + number] + names)
        return envelope(operation, '<return href="#id1" />',
                        '<types:PdfEredmeny id="id1" xsi:type="types:PdfEredmeny"><KotvenySzam xsi:type="xsd:string">%s</KotvenySzam>'
                        '<KotvenyPdf xsi:type="xsd:base64Binary">%s</KotvenyPdf><FedezetPdf xsi:type="xsd:base64Binary">%s</FedezetPdf>'
                        '</types:PdfEredmeny>' % (number, base64.b64encode(policy_pdf).decode(), base64.b64encode(cover_pdf).decode()))
    raise ValueError('Unknown operation ' + operation)


class Handler(http.server.BaseHTTPRequestHandler):
    def do_POST(self):
        body = self.rfile.read(int(self.headers.get('Content-Length') or 0))
        try:
            status, text = 200, answer(body)
        except Exception as e:  # any fault goes back to the client as a SOAP fault
            status, text = 500, ('<?xml version="1.0" encoding="utf-8"?><soap:Envelope xmlns:soap="%s"><soap:Body><soap:Fault>'
                                 '<faultcode>soap:Server</faultcode><faultstring>%s</faultstring></soap:Fault></soap:Body></soap:Envelope>'
                                 % (SOAP, escape(str(e))))
        data = text.encode('utf-8')
        self.send_response(status)
        self.send_header('Content-Type', 'text/xml; charset=utf-8')
        self.send_header('Content-Length', str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    def log_message(self, *args):
        pass


def main():
    server = http.server.ThreadingHTTPServer(('127.0.0.1', int(sys.argv[1])), Handler)
    print('Insurer stand-in listening on http://127.0.0.1:%s/' % sys.argv[1], flush=True)
    server.serve_forever()


if __name__ == '__main__':
    main()
