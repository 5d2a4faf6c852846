#!/usr/bin/env python3
"""Stand-in for Microsoft SQL Server, so that the project's System.Data.SqlClient code runs here.

It speaks TDS 7.4 without encryption and lets SQLite do the SQL work, translating only the T-SQL
that the project's code and schema use. It is not SQL Server and checks nothing it need not.

    python3 tds_server.py PORT DATABASE_FILE [SCRIPT.sql ...]

Each script is run first, split into batches on lines that hold only GO.
Clients connect with  Server=127.0.0.1,PORT;User ID=any;Password=any;Encrypt=False
"""
import datetime
import decimal
import re
import socketserver
import sqlite3
import struct
import sys

# ---------------------------------------------------------------------------------------------
# T-SQL to SQLite

COLUMN_TYPES = {}   # column name (lower case) -> declared T-SQL type, from CREATE TABLE
PROCEDURES = {}     # name (lower case) -> (parameters [(name, type, is_output)], body)
FUNCTIONS = {}      # name (lower case) -> (parameter names, return type, return expression)


def split_outside_quotes(text, sep):
    parts, depth, quote, start = [], 0, False, 0
    for i, ch in enumerate(text):
        if ch == "'":
            quote = not quote
        elif not quote:
            if ch == '(':
                depth += 1
            elif ch == ')':
                depth -= 1
            elif ch == sep and depth == 0:
                parts.append(text[start:i])
                start = i + 1
    parts.append(text[start:])
    return [p.strip() for p in parts if p.strip()]


def move_top_to_limit(sql):
    """SELECT TOP n ... becomes SELECT ... LIMIT n, at the end of that select (or its subquery)."""
    while True:
        m = re.search(r'\bSELECT\s+TOP\s*\(?\s*(\d+)\s*\)?\s+', sql, re.I)
        if not m:
            return sql
        depth, quote, end = 0, False, len(sql)
        for i in range(m.end(), len(sql)):
            ch = sql[i]
            if ch == "'":
                quote = not quote
            elif not quote and ch == '(':
                depth += 1
            elif not quote and ch == ')':
                if depth == 0:
                    end = i
                    break
                depth -= 1
        sql = sql[:m.start()] + 'SELECT ' + sql[m.end():end].rstrip() + ' LIMIT ' + m.group(1) + sql[end:]


def translate(sql):
    sql = re.sub(r'\[([^\]]*)\]', r'\1', sql)
    sql = re.sub(r'\bdbo\.', '', sql, flags=re.I)
    sql = re.sub(r'\bGETDATE\s*\(\s*\)', 'GETDATE()', sql, flags=re.I)
    sql = re.sub(r'\bSCOPE_IDENTITY\s*\(\s*\)', 'last_insert_rowid()', sql, flags=re.I)
    sql = re.sub(r'\bISNULL\s*\(', 'IFNULL(', sql, flags=re.I)
    sql = re.sub(r'\bLEFT\s*\(', 'T_LEFT(', sql, flags=re.I)
    sql = re.sub(r'\bLEN\s*\(', 'T_LEN(', sql, flags=re.I)
    sql = re.sub(r'\bN\'', "'", sql)
    return move_top_to_limit(sql)


def translate_create_table(sql):
    m = re.match(r'\s*CREATE\s+TABLE\s+([\w.\[\]]+)\s*\((.*)\)\s*$', sql, re.I | re.S)
    name = re.sub(r'[\[\]]|dbo\.', '', m.group(1))
    columns = []
    for col in split_outside_quotes(m.group(2), ','):
        cm = re.match(r'(\w+)\s+(\w+(?:\s*\([^)]*\))?)(.*)$', col.replace('[', '').replace(']', ''), re.S)
        if not cm or cm.group(1).upper() in ('PRIMARY', 'CONSTRAINT', 'FOREIGN', 'UNIQUE'):
            columns.append(col)
            continue
        cname, ctype, rest = cm.groups()
        COLUMN_TYPES[cname.lower()] = ctype.lower().replace(' ', '')
        if re.search(r'\bIDENTITY\b', rest, re.I):
            rest = re.sub(r'\bIDENTITY\s*(\([^)]*\))?', '', rest, flags=re.I)
            rest = re.sub(r'\bPRIMARY\s+KEY\b', '', rest, flags=re.I)
            rest = re.sub(r'\bNOT\s+NULL\b', '', rest, flags=re.I)
            columns.append('%s INTEGER PRIMARY KEY AUTOINCREMENT %s' % (cname, rest))
        else:
            columns.append('%s %s %s' % (cname, re.sub(r'\(\s*max\s*\)', '', ctype, flags=re.I), rest))
    return 'CREATE TABLE %s (%s)' % (name, ', '.join(columns))


def define_routine(sql):
    """Keeps a CREATE PROCEDURE or a scalar CREATE FUNCTION; returns False for any other text."""
    m = re.match(r'\s*CREATE\s+PROC(?:EDURE)?\s+([\w.\[\]]+)(.*?)\bAS\b(.*)$', sql, re.I | re.S)
    if m:
        params = []
        for p in split_outside_quotes(m.group(2).strip().strip('()'), ','):
            pm = re.match(r'@(\w+)\s+(\w+(?:\s*\([^)]*\))?)(.*)$', p, re.S)
            params.append((pm.group(1), pm.group(2).lower(), bool(re.search(r'\bOUT(PUT)?\b', pm.group(3), re.I))))
        body = m.group(3).strip()
        body = re.sub(r'^BEGIN\b(.*)\bEND\s*;?\s*$', r'\1', body, flags=re.I | re.S)
        PROCEDURES[re.sub(r'[\[\]]|dbo\.', '', m.group(1)).lower()] = (params, body)
        return True
    m = re.match(r'\s*CREATE\s+FUNCTION\s+([\w.\[\]]+)\s*\((.*?)\)\s*RETURNS\s+(\w+(?:\s*\([^)]*\))?)\s+AS\s+BEGIN\s+RETURN\s*(.*?)\s*;?\s*END\s*;?\s*$',
                 sql, re.I | re.S)
    if m:
        names = [re.match(r'@(\w+)', p).group(1) for p in split_outside_quotes(m.group(2), ',')]
        FUNCTIONS[re.sub(r'[\[\]]|dbo\.', '', m.group(1)).lower()] = (names, m.group(3).lower(), translate(m.group(4)))
        return True
    return False


def getdate():
    return datetime.datetime.now().strftime('%Y-%m-%d %H:%M:%S.%f')[:23]


def t_charindex(needle, haystack, start=1):
    if needle is None or haystack is None:
        return None
    return haystack.find(needle, max(int(start), 1) - 1) + 1


def t_left(s, n):
    return None if s is None else s[:max(int(n), 0)]


def t_len(s):
    return None if s is None else len(str(s).rstrip(' '))


def add_functions(db):
    db.create_function('GETDATE', 0, getdate)
    db.create_function('CHARINDEX', 2, t_charindex)
    db.create_function('CHARINDEX', 3, t_charindex)
    db.create_function('T_LEFT', 2, t_left)
    db.create_function('T_LEN', 1, t_len)
    for name, (params, _, expr) in FUNCTIONS.items():
        db.create_function(name, len(params), make_function(params, expr))


def make_function(params, expr):
    def run(*args):
        scratch = sqlite3.connect(':memory:')
        add_functions(scratch)
        return scratch.execute('SELECT ' + expr, dict(zip(params, args))).fetchone()[0]
    return run


def open_database(path):
    db = sqlite3.connect(path, timeout=30, isolation_level=None, check_same_thread=False)
    db.execute('PRAGMA journal_mode=WAL')
    add_functions(db)
    return db


def load_definitions(path):
    """Procedures, functions and column types of a database made by an earlier start."""
    db = open_database(path)
    db.execute('CREATE TABLE IF NOT EXISTS stand_in_routine (routine_sql TEXT)')
    for (sql,) in db.execute('SELECT routine_sql FROM stand_in_routine'):
        define_routine(sql)
    for (table,) in db.execute("SELECT name FROM sqlite_master WHERE type = 'table'").fetchall():
        for column in db.execute('PRAGMA table_info(%s)' % table):
            declared = column[2].lower().replace(' ', '')
            COLUMN_TYPES[column[1].lower()] = 'int' if declared == 'integer' else declared
    db.close()


def run_script(path, database):
    text = open(path, encoding='utf-8-sig').read()
    for batch in re.split(r'^\s*GO\s*$', text, flags=re.I | re.M):
        if batch.strip():
            Session(database, None).run_text(batch, {})


# ---------------------------------------------------------------------------------------------
# Values and types on the wire

UNKNOWN = object()
DT_BASE = datetime.datetime(1900, 1, 1)
COLLATION = bytes([0x09, 0x04, 0xD0, 0x00, 0x34])


class SqlError(Exception):
    pass


def type_of(name, values):
    declared = COLUMN_TYPES.get((name or '').lower())
    if declared is None:
        sample = next((v for v in values if v is not None), None)
        if isinstance(sample, float):
            declared = 'float'
        elif isinstance(sample, int):
            declared = 'int' if all(v is None or -2**31 <= v < 2**31 for v in values) else 'bigint'
        elif isinstance(sample, bytes):
            declared = 'varbinary(max)'
        else:
            declared = 'nvarchar(4000)'
    if declared.startswith(('nvarchar', 'varchar', 'nchar', 'char')) and any(isinstance(v, str) and len(v) > 4000 for v in values):
        declared = 'nvarchar(max)'
    return declared


def b_varchar(s):
    data = s.encode('utf-16-le')
    return bytes([len(s)]) + data


def us_varchar(s):
    return struct.pack('<H', len(s)) + s.encode('utf-16-le')


def type_info(t):
    base = re.match(r'(\w+)', t).group(1)
    if base in ('int', 'integer', 'smallint', 'tinyint', 'bigint'):
        return bytes([0x26, {'tinyint': 1, 'smallint': 2, 'int': 4, 'bigint': 8}[base]])
    if base == 'bit':
        return bytes([0x68, 1])
    if base in ('decimal', 'numeric', 'money'):
        p, s = decimal_shape(t)
        return bytes([0x6A, decimal_size(p), p, s])
    if base in ('float', 'real'):
        return bytes([0x6D, 8])
    if base in ('datetime', 'smalldatetime', 'date'):
        return bytes([0x6F, 8])
    if base in ('varbinary', 'binary', 'image'):
        return bytes([0xA5]) + struct.pack('<H', 0xFFFF if is_max(t) else 8000)
    return bytes([0xE7]) + struct.pack('<H', 0xFFFF if is_max(t) else 8000) + COLLATION


def is_max(t):
    return 'max' in t or t.startswith(('text', 'ntext', 'image'))


def decimal_shape(t):
    m = re.search(r'\((\d+)\s*(?:,\s*(\d+))?\)', t)
    if t.startswith('money'):
        return 19, 4
    return (int(m.group(1)), int(m.group(2) or 0)) if m else (18, 0)


def decimal_size(p):
    return 5 if p <= 9 else 9 if p <= 19 else 13 if p <= 28 else 17


def plp(data):
    if data is None:
        return b'\xff' * 8
    return struct.pack('<Q', len(data)) + (struct.pack('<I', len(data)) + data if data else b'') + b'\0\0\0\0'


def to_datetime(v):
    if isinstance(v, datetime.datetime):
        return v
    s = str(v)
    for fmt in ('%Y-%m-%d %H:%M:%S.%f', '%Y-%m-%d %H:%M:%S', '%Y-%m-%dT%H:%M:%S', '%Y-%m-%d'):
        try:
            return datetime.datetime.strptime(s, fmt)
        except ValueError:
            pass
    raise SqlError('Conversion failed when converting date and/or time from character string.')


def encode_value(t, v):
    base = re.match(r'(\w+)', t).group(1)
    if base in ('int', 'smallint', 'tinyint', 'bigint'):
        size = {'tinyint': 1, 'smallint': 2, 'int': 4, 'bigint': 8}[base]
        return b'\0' if v is None else bytes([size]) + int(v).to_bytes(size, 'little', signed=size > 1)
    if base == 'bit':
        return b'\0' if v is None else bytes([1, 1 if int(v) else 0])
    if base in ('decimal', 'numeric', 'money'):
        p, s = decimal_shape(t)
        if v is None:
            return b'\0'
        scaled = int(decimal.Decimal(str(v)).scaleb(s).to_integral_value(decimal.ROUND_HALF_UP))
        size = decimal_size(p)
        return bytes([size, 1 if scaled >= 0 else 0]) + abs(scaled).to_bytes(size - 1, 'little')
    if base in ('float', 'real'):
        return b'\0' if v is None else bytes([8]) + struct.pack('<d', float(v))
    if base in ('datetime', 'smalldatetime', 'date'):
        if v is None:
            return b'\0'
        d = to_datetime(v) - DT_BASE
        ticks = round((d.seconds + d.microseconds / 1e6) * 300)
        return bytes([8]) + struct.pack('<iI', d.days, ticks)
    if base in ('varbinary', 'binary', 'image'):
        data = None if v is None else (v if isinstance(v, bytes) else str(v).encode())
        if is_max(t):
            return plp(data)
        return b'\xff\xff' if data is None else struct.pack('<H', len(data)) + data
    data = None if v is None else str(v).encode('utf-16-le')
    if is_max(t):
        return plp(data)
    return b'\xff\xff' if data is None else struct.pack('<H', len(data)) + data


class Reader:
    def __init__(self, data, pos=0):
        self.data, self.pos = data, pos

    def take(self, n):
        chunk = self.data[self.pos:self.pos + n]
        self.pos += n
        return chunk

    def u8(self):
        return self.take(1)[0]

    def u16(self):
        return struct.unpack('<H', self.take(2))[0]

    def u32(self):
        return struct.unpack('<I', self.take(4))[0]

    def b_varchar(self):
        return self.take(self.u8() * 2).decode('utf-16-le')

    def us_varchar(self):
        return self.take(self.u16() * 2).decode('utf-16-le')

    def type_and_value(self):
        """Reads a parameter's TYPE_INFO and value; returns (T-SQL type, Python value)."""
        tid = self.u8()
        if tid in (0x26, 0x68, 0x6D, 0x6F, 0x6E):
            self.u8()
            n = self.u8()
            raw = self.take(n)
            if n == 0:
                return {0x26: 'int', 0x68: 'bit', 0x6D: 'float', 0x6F: 'datetime', 0x6E: 'money'}[tid], None
            if tid == 0x26:
                return 'int', int.from_bytes(raw, 'little', signed=n > 1)
            if tid == 0x68:
                return 'bit', raw[0]
            if tid == 0x6D:
                return 'float', struct.unpack('<d' if n == 8 else '<f', raw)[0]
            if tid == 0x6E:
                hi, lo = struct.unpack('<iI', raw) if n == 8 else (0, struct.unpack('<i', raw)[0])
                return 'money', ((hi << 32) + lo) / 10000
            if n == 8:
                days, ticks = struct.unpack('<iI', raw)
                v = DT_BASE + datetime.timedelta(days=days, seconds=ticks / 300)
            else:
                days, minutes = struct.unpack('<HH', raw)
                v = DT_BASE + datetime.timedelta(days=days, minutes=minutes)
            return 'datetime', v.strftime('%Y-%m-%d %H:%M:%S.%f')[:23]
        if tid in (0x6A, 0x6C):
            self.u8()
            precision, scale = self.u8(), self.u8()
            n = self.u8()
            if n == 0:
                return 'decimal(%d,%d)' % (precision, scale), None
            sign = self.u8()
            value = int.from_bytes(self.take(n - 1), 'little') * (1 if sign else -1)
            return 'decimal(%d,%d)' % (precision, scale), float(decimal.Decimal(value).scaleb(-scale))
        if tid in (0xE7, 0xA7, 0xEF, 0xAF, 0xA5, 0xAD):
            size = self.u16()
            if tid not in (0xA5, 0xAD):
                self.take(5)
            if size == 0xFFFF:
                total = struct.unpack('<Q', self.take(8))[0]
                if total == 0xFFFFFFFFFFFFFFFF:
                    raw = None
                else:
                    raw = b''
                    while True:
                        n = self.u32()
                        if n == 0:
                            break
                        raw += self.take(n)
            else:
                n = self.u16()
                raw = None if n == 0xFFFF else self.take(n)
            if tid in (0xA5, 0xAD):
                return 'varbinary(max)', raw
            if raw is None:
                return 'nvarchar(4000)', None
            return 'nvarchar(4000)', raw.decode('utf-16-le' if tid in (0xE7, 0xEF) else 'latin-1')
        if tid in (0x63, 0x23, 0x22):
            self.u32()
            if tid != 0x22:
                self.take(5)
            n = self.u32()
            raw = None if n == 0xFFFFFFFF else self.take(n)
            if tid == 0x22 or raw is None:
                return 'varbinary(max)', raw
            return 'nvarchar(max)', raw.decode('utf-16-le' if tid == 0x63 else 'latin-1')
        if tid == 0x24:
            self.u8()
            n = self.u8()
            return 'nvarchar(36)', None if n == 0 else str(__import__('uuid').UUID(bytes_le=self.take(n)))
        raise SqlError('Parameter type 0x%02X is not supported here.' % tid)


# ---------------------------------------------------------------------------------------------
# One client connection

DONE_MORE, DONE_ERROR, DONE_COUNT, DONE_ATTN = 0x1, 0x2, 0x10, 0x20
CURCMD = {'SELECT': 0xC1, 'INSERT': 0xC3, 'DELETE': 0xC4, 'UPDATE': 0xC5}


def done(token, status, curcmd=0, count=0):
    return bytes([token]) + struct.pack('<HHQ', status, curcmd, count)


def env_change(kind, new, old):
    body = bytes([kind]) + new + old
    return b'\xE3' + struct.pack('<H', len(body)) + body


def error_token(message, number=50000, severity=16):
    body = struct.pack('<iBB', number, 1, severity) + us_varchar(message) + b_varchar('stand-in') + b_varchar('') + struct.pack('<i', 1)
    return b'\xAA' + struct.pack('<H', len(body)) + body


class Session:
    def __init__(self, database, out):
        self.db = open_database(database)
        self.out = out
        self.transaction = 0

    # Running SQL ------------------------------------------------------------------------------

    def statement(self, sql, params):
        """Runs one statement; returns its tokens and the status, command and count of its done."""
        first = sql.split(None, 1)[0].upper()
        if first in ('EXEC', 'EXECUTE'):
            m = re.match(r'\s*EXEC(?:UTE)?\s+([\w.\[\]]+)\s*(.*)$', sql, re.I | re.S)
            args = [self.scalar(a, params) for a in split_outside_quotes(m.group(2), ',')]
            tokens, status, _ = self.call(m.group(1), args, {})
            return tokens + b'\x79' + struct.pack('<i', status) + done(0xFE, DONE_MORE), 0, 0, 0
        if first == 'CREATE' and re.match(r'\s*CREATE\s+TABLE', sql, re.I):
            self.db.execute(translate_create_table(sql))
            return b'', 0, 0, 0
        if first == 'CREATE' and define_routine(sql):
            self.db.execute('INSERT INTO stand_in_routine VALUES (?)', (sql,))
            add_functions(self.db)
            return b'', 0, 0, 0
        if first == 'SET' and re.match(r'\s*SET\s+(NOCOUNT|ANSI|XACT|QUOTED|ARITHABORT|CONCAT|IMPLICIT|TEXTSIZE|DATEFORMAT|LANGUAGE|TRANSACTION)', sql, re.I):
            return b'', 0, 0, 0
        if first == 'SET':
            m = re.match(r'\s*SET\s+@(\w+)\s*=\s*(.*)$', sql, re.I | re.S)
            params[m.group(1)] = self.scalar(m.group(2), params)
            return b'', 0, 0, 0
        if first == 'DECLARE':
            for d in split_outside_quotes(sql.split(None, 1)[1], ','):
                params.setdefault(re.match(r'@(\w+)', d).group(1), None)
            return b'', 0, 0, 0
        if first in ('BEGIN', 'COMMIT', 'ROLLBACK'):
            self.db.execute(first)
            return b'', 0, 0, 0
        cur = self.db.execute(translate(sql), self.bind(sql, params))
        if cur.description is None:
            return b'', DONE_COUNT, CURCMD.get(first, 0), max(cur.rowcount, 0)
        rows = cur.fetchall()
        names = [d[0] for d in cur.description]
        types = [type_of(n, [r[i] for r in rows]) for i, n in enumerate(names)]
        out = [b'\x81' + struct.pack('<H', len(names))]
        for n, t in zip(names, types):
            out.append(struct.pack('<IH', 0, 0x0009) + type_info(t) + b_varchar(n))
        for r in rows:
            out.append(b'\xD1' + b''.join(encode_value(t, v) for t, v in zip(types, r)))
        return b''.join(out), DONE_COUNT, CURCMD['SELECT'], len(rows)

    @staticmethod
    def bind(sql, params):
        names = set(re.findall(r'@(\w+)', re.sub(r"'[^']*'", '', sql)))
        return {n: params.get(n) for n in names}

    def scalar(self, expr, params):
        return self.db.execute('SELECT ' + translate(expr), self.bind(expr, params)).fetchone()[0]

    def run_text(self, text, params, token=0xFD, last=0):
        """A batch or a procedure body: its statements, split on semicolons, each with its done;
        the last done gets the status last."""
        text = re.sub(r'^\s*--.*$', '', text, flags=re.M)
        out, statements = [], split_outside_quotes(text, ';')
        if re.match(r'\s*CREATE\s+(PROC|FUNCTION)', text, re.I):
            statements = [text.strip()]
        for i, sql in enumerate(statements):
            if token == 0xFF and re.match(r'\s*RETURN\b', sql, re.I):
                break
            tokens, status, curcmd, count = self.statement(sql, params)
            more = last if i == len(statements) - 1 else DONE_MORE
            out.append(tokens + done(token, status | more, curcmd, count))
        return b''.join(out)

    def call(self, name, positional, named):
        key = re.sub(r'[\[\]]|dbo\.', '', name).strip().lower()
        if key not in PROCEDURES:
            raise SqlError("Could not find stored procedure '%s'." % name)
        declared, body = PROCEDURES[key]
        params = {p: None for p, _, _ in declared}
        for (p, _, _), v in zip(declared, positional):
            params[p] = v
        for p, v in named.items():
            params[p] = v
        tokens = self.run_text(body, params, 0xFF, DONE_MORE)
        m = re.search(r'(?:^|;)\s*RETURN\b([^;]*)', body, re.I)
        status = int(self.scalar(m.group(1), params) or 0) if m and m.group(1).strip() else 0
        return tokens, status, params

    # Requests ---------------------------------------------------------------------------------

    def sql_batch(self, payload):
        r = Reader(payload)
        r.take(r.u32() - 4)
        text = payload[r.pos:].decode('utf-16-le')
        return self.guard(lambda: self.run_text(text, {}), 0xFD)

    def rpc(self, payload):
        r = Reader(payload)
        r.take(r.u32() - 4)
        n = r.u16()
        name = 'sp_executesql' if n == 0xFFFF and r.u16() == 10 else (None if n == 0xFFFF else r.take(n * 2).decode('utf-16-le'))
        r.u16()
        params, order = {}, []
        while r.pos < len(payload) and payload[r.pos] not in (0x80, 0xFF, 0xFE):
            pname = r.b_varchar().lstrip('@')
            flags = r.u8()
            ptype, value = r.type_and_value()
            params[pname] = value
            order.append((pname, flags & 1, ptype, value))
        if name is None:
            return error_token('Only sp_executesql is known by id here.') + done(0xFE, DONE_ERROR)

        def run():
            if name.lower() in ('sp_executesql', 'sys.sp_executesql'):
                bound = {p: v for p, _, _, v in order[2:]}
                return self.run_text(order[0][3], bound, 0xFF, DONE_MORE) + done(0xFE, 0)
            tokens, status, result = self.call(name, [], params)
            out = [tokens, b'\x79' + struct.pack('<i', status)]
            for ordinal, (pname, output, ptype, _) in enumerate(order):
                if output:
                    declared = next((t for p, t, _ in PROCEDURES[re.sub(r'[\[\]]|dbo\.', '', name).lower()][0] if p == pname), ptype)
                    out.append(b'\xAC' + struct.pack('<H', ordinal) + b_varchar('@' + pname) + b'\x01' + struct.pack('<IH', 0, 0x0009)
                               + type_info(declared) + encode_value(declared, result.get(pname)))
            out.append(done(0xFE, 0))
            return b''.join(out)
        return self.guard(run, 0xFE)

    def guard(self, work, final):
        try:
            return work() or done(final, 0)
        except (sqlite3.Error, SqlError, KeyError, AttributeError, ValueError, TypeError) as e:
            return error_token(str(e)) + done(final, DONE_ERROR)

    def transaction_request(self, payload):
        r = Reader(payload)
        r.take(r.u32() - 4)
        kind = r.u16()
        descriptor = struct.pack('<Q', self.transaction)
        try:
            if kind == 5:
                self.db.execute('BEGIN IMMEDIATE')
                self.transaction += 1
                return env_change(8, b'\x08' + struct.pack('<Q', self.transaction), b'\x00') + done(0xFD, 0)
            if kind in (7, 8):
                if self.db.in_transaction:
                    self.db.execute('COMMIT' if kind == 7 else 'ROLLBACK')
                return env_change(9 if kind == 7 else 10, b'\x00', b'\x08' + descriptor) + done(0xFD, 0)
            return done(0xFD, 0)
        except sqlite3.Error as e:
            return error_token(str(e)) + done(0xFD, DONE_ERROR)


class Handler(socketserver.BaseRequestHandler):
    def read_message(self):
        kind, data, reset = None, b'', False
        while True:
            header = self.recv_exact(8)
            if header is None:
                return None, None, False
            kind, status, length = header[0], header[1], struct.unpack('>H', header[2:4])[0]
            reset = reset or bool(status & 0x08)
            data += self.recv_exact(length - 8)
            if status & 0x01:
                return kind, data, reset

    def recv_exact(self, n):
        data = b''
        while len(data) < n:
            chunk = self.request.recv(n - len(data))
            if not chunk:
                return None
            data += chunk
        return data

    def send(self, payload, kind=0x04):
        size = 4096 - 8
        chunks = [payload[i:i + size] for i in range(0, len(payload), size)] or [b'']
        for i, chunk in enumerate(chunks):
            last = i == len(chunks) - 1
            self.request.sendall(struct.pack('>BBHHBB', kind, 1 if last else 0, len(chunk) + 8, 0, (i + 1) % 256, 0) + chunk)

    def handle(self):
        session = None
        while True:
            kind, data, reset = self.read_message()
            if kind is None:
                return
            if reset and session is not None and session.db.in_transaction:
                session.db.execute('ROLLBACK')
            if kind == 0x12:
                self.send(self.prelogin())
            elif kind == 0x10:
                session = Session(self.server.database, self)
                self.send(self.login_ack())
            elif kind == 0x01:
                self.send(session.sql_batch(data))
            elif kind == 0x03:
                self.send(session.rpc(data))
            elif kind == 0x0E:
                self.send(session.transaction_request(data))
            elif kind == 0x06:
                self.send(done(0xFD, DONE_ATTN))

    @staticmethod
    def prelogin():
        options = [(0x00, bytes([12, 0, 0x07, 0xD0, 0, 0])), (0x01, b'\x02'), (0x02, b'\x00'), (0x03, b'\0\0\0\0'), (0x04, b'\x00')]
        offset = len(options) * 5 + 1
        head, body = b'', b''
        for token, value in options:
            head += struct.pack('>BHH', token, offset + len(body), len(value))
            body += value
        return head + b'\xFF' + body

    @staticmethod
    def login_ack():
        ack = b'\x01' + bytes([0x74, 0x00, 0x00, 0x04]) + b_varchar('stand-in') + bytes([12, 0, 0x07, 0xD0])
        return (env_change(1, b_varchar('master'), b_varchar('master'))
                + env_change(7, bytes([5]) + COLLATION, b'\x00')
                + env_change(2, b_varchar('us_english'), b_varchar(''))
                + b'\xAD' + struct.pack('<H', len(ack)) + ack
                + env_change(4, b_varchar('4096'), b_varchar('4096'))
                + done(0xFD, 0))


class Server(socketserver.ThreadingTCPServer):
    allow_reuse_address = True
    daemon_threads = True


def main():
    port, database, scripts = int(sys.argv[1]), sys.argv[2], sys.argv[3:]
    load_definitions(database)
    for script in scripts:
        run_script(script, database)
    server = Server(('127.0.0.1', port), Handler)
    server.database = database
    print('SQL Server stand-in listening on 127.0.0.1,%d (%s)' % (port, database), flush=True)
    server.serve_forever()


if __name__ == '__main__':
    main()
