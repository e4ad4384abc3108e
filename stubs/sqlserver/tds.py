# Stands in for SQL Server (for this project's tests and local runs): the TDS 7.4 wire protocol
# as Mono's managed System.Data.SqlClient speaks it: packets, login, request decoding and the
# result token stream.
import datetime
import decimal
import struct
import uuid

# Packet types
PKT_SQLBATCH, PKT_RPC, PKT_REPLY, PKT_ATTENTION, PKT_TRANSMGR, PKT_LOGIN7, PKT_PRELOGIN = 1, 3, 4, 6, 14, 16, 18
STATUS_EOM, STATUS_RESET, STATUS_RESET_SKIPTRAN = 0x01, 0x08, 0x10

# DONE status bits and the command codes the client looks at
DONE_MORE, DONE_ERROR, DONE_COUNT, DONE_ATTN = 0x01, 0x02, 0x10, 0x20
CMD_SELECT, CMD_INSERT, CMD_DELETE, CMD_UPDATE, CMD_EXEC = 0xC1, 0xC3, 0xC4, 0xC5, 0xE0

# Collation sent with every character type: Latin1_General, case-insensitive (code page 1252)
COLLATION = bytes([0x09, 0x04, 0xD0, 0x00, 0x34])
DT_BASE = datetime.datetime(1900, 1, 1)
DATE_BASE = datetime.date(1, 1, 1)


class ProtocolError(Exception):
    pass


# ---------------------------------------------------------------- packets

def read_message(sock):
    """Reads packets up to end-of-message; returns (type, status of the first packet, payload)."""
    payload = []
    first_status = None
    ptype = None
    while True:
        hdr = _recv_exact(sock, 8)
        if hdr is None:
            return None
        t, status, length = hdr[0], hdr[1], struct.unpack('>H', hdr[2:4])[0]
        if ptype is None:
            ptype, first_status = t, status
        body = _recv_exact(sock, length - 8) if length > 8 else b''
        if body is None:
            return None
        payload.append(body)
        if status & STATUS_EOM:
            return ptype, first_status, b''.join(payload)


def _recv_exact(sock, n):
    buf = bytearray()
    while len(buf) < n:
        chunk = sock.recv(n - len(buf))
        if not chunk:
            return None
        buf += chunk
    return bytes(buf)


def send_message(sock, payload, packet_size, ptype=PKT_REPLY):
    room = max(packet_size - 8, 504)
    pid = 1
    pos = 0
    out = bytearray()
    while True:
        chunk = payload[pos:pos + room]
        pos += len(chunk)
        last = pos >= len(payload)
        out += struct.pack('>BBHHBB', ptype, STATUS_EOM if last else 0, len(chunk) + 8, 0, pid & 0xFF, 0)
        out += chunk
        pid += 1
        if last:
            break
    sock.sendall(bytes(out))


# ---------------------------------------------------------------- prelogin / login

def prelogin_reply():
    options = [(0, bytes([15, 0, 0x07, 0xD0, 0, 0])),  # VERSION 15.0.2000
               (1, bytes([2])),                          # ENCRYPTION = NOT_SUP
               (2, bytes([0])),                          # INSTOPT
               (3, b''),                                 # THREADID
               (4, bytes([0]))]                          # MARS off
    head = bytearray()
    data = bytearray()
    offset = len(options) * 5 + 1
    for token, value in options:
        head += struct.pack('>BHH', token, offset + len(data), len(value))
        data += value
    head.append(0xFF)
    return bytes(head + data)


def parse_login7(data):
    packet_size = struct.unpack_from('<I', data, 8)[0]

    def field(pos):
        off, ln = struct.unpack_from('<HH', data, pos)
        return data[off:off + ln * 2].decode('utf-16-le', 'replace')
    return {'packet_size': packet_size or 4096, 'user': field(40), 'app': field(48),
            'database': field(68)}


def login_reply(database, packet_size):
    out = bytearray()
    out += envchange(1, _bvarchar(database), _bvarchar('master'))
    out += envchange(7, bytes([len(COLLATION)]) + COLLATION, b'\x00')
    out += envchange(2, _bvarchar('us_english'), _bvarchar(''))
    prog = _bvarchar('Microsoft SQL Server')
    body = bytes([1]) + bytes([0x74, 0x00, 0x00, 0x04]) + prog + bytes([15, 0, 0x07, 0xD0])
    out += bytes([0xAD]) + struct.pack('<H', len(body)) + body
    out += envchange(4, _bvarchar(str(packet_size)), _bvarchar('4096'))
    out += done(0, 0, None)
    return bytes(out)


def envchange(kind, new, old):
    body = bytes([kind]) + new + old
    return bytes([0xE3]) + struct.pack('<H', len(body)) + body


def tran_envchange(kind, descriptor):
    """kind 8 = begin (new value is the descriptor), 9 = commit, 10 = rollback, 18 = reset ack."""
    d = struct.pack('<Q', descriptor)
    if kind == 8:
        return envchange(8, b'\x08' + d, b'\x00')
    if kind == 18:
        return envchange(18, b'\x00', b'\x00')
    return envchange(kind, b'\x00', b'\x08' + d)


def _bvarchar(s):
    b = s.encode('utf-16-le')
    return bytes([len(s)]) + b


def _usvarchar(s):
    return struct.pack('<H', len(s)) + s.encode('utf-16-le')


# ---------------------------------------------------------------- tokens

def done(status, curcmd, count, token=0xFD):
    if count is not None:
        status |= DONE_COUNT
    return struct.pack('<BHHQ', token, status, curcmd, count or 0)


def error_token(number, message, severity=16, state=1, proc='', line=1, info=False):
    body = (struct.pack('<iBB', number, state, severity) + _usvarchar(message) + _bvarchar('SQLSTANDIN')
            + _bvarchar(proc) + struct.pack('<i', line))
    return bytes([0xAB if info else 0xAA]) + struct.pack('<H', len(body)) + body


def return_status(value):
    return bytes([0x79]) + struct.pack('<i', value)


# Result column types: (kind, precision, scale). kind is one of INT, BIGINT, BIT, DECIMAL, MONEY,
# FLOAT, REAL, DATETIME, DATE, NVARCHAR, NVARCHARMAX, VARBINARY.

def colmetadata(columns):
    out = bytearray([0x81]) + struct.pack('<H', len(columns))
    for name, (kind, prec, scale) in columns:
        out += struct.pack('<IH', 0, 0x0001 | 0x0008)  # usertype, flags: nullable, updateable unknown
        out += _typeinfo(kind, prec, scale)
        out += _bvarchar(name[:128])
    return bytes(out)


def _dec_len(prec):
    return 5 if prec <= 9 else 9 if prec <= 19 else 13 if prec <= 28 else 17


def _typeinfo(kind, prec, scale):
    if kind == 'INT':
        return b'\x26\x04'
    if kind == 'BIGINT':
        return b'\x26\x08'
    if kind == 'BIT':
        return b'\x68\x01'
    if kind == 'DECIMAL':
        return bytes([0x6A, _dec_len(prec), prec, scale])
    if kind == 'MONEY':
        return b'\x6E\x08'
    if kind == 'FLOAT':
        return b'\x6D\x08'
    if kind == 'REAL':
        return b'\x6D\x04'
    if kind == 'DATETIME':
        return b'\x6F\x08'
    if kind == 'DATE':
        return b'\x28'
    if kind == 'NVARCHARMAX':
        return b'\xE7\xFF\xFF' + COLLATION
    if kind == 'VARBINARY':
        return b'\xA5\x40\x1F'
    return b'\xE7\x40\x1F' + COLLATION  # nvarchar(4000)


def row(columns, values):
    out = bytearray([0xD1])
    for (_, (kind, prec, scale)), v in zip(columns, values):
        out += encode_value(kind, prec, scale, v)
    return bytes(out)


def encode_value(kind, prec, scale, v):
    if kind == 'NVARCHARMAX':
        if v is None:
            return b'\xFF' * 8
        b = str(v).encode('utf-16-le')
        return struct.pack('<QI', len(b), len(b)) + b + b'\x00\x00\x00\x00' if b else struct.pack('<QI', 0, 0)
    if kind == 'NVARCHAR':
        if v is None:
            return b'\xFF\xFF'
        b = str(v).encode('utf-16-le')
        return struct.pack('<H', len(b)) + b
    if kind == 'VARBINARY':
        if v is None:
            return b'\xFF\xFF'
        return struct.pack('<H', len(v)) + bytes(v)
    if v is None:
        return b'\x00'
    if kind == 'INT':
        return b'\x04' + struct.pack('<i', int(v))
    if kind == 'BIGINT':
        return b'\x08' + struct.pack('<q', int(v))
    if kind == 'BIT':
        return b'\x01' + bytes([1 if v else 0])
    if kind == 'FLOAT':
        return b'\x08' + struct.pack('<d', float(v))
    if kind == 'REAL':
        return b'\x04' + struct.pack('<f', float(v))
    if kind == 'MONEY':
        n = int(to_decimal(v, 4).scaleb(4))
        return b'\x08' + struct.pack('<iI', n >> 32, n & 0xFFFFFFFF)
    if kind == 'DECIMAL':
        n = int(to_decimal(v, scale).scaleb(scale))
        ln = _dec_len(prec)
        return bytes([ln, 1 if n >= 0 else 0]) + abs(n).to_bytes(ln - 1, 'little')
    if kind == 'DATETIME':
        d = v if isinstance(v, datetime.datetime) else parse_datetime(v)
        delta = d - DT_BASE
        ticks = round((delta.seconds * 1000 + delta.microseconds / 1000) * 0.3)
        days = delta.days
        if ticks >= 300 * 86400:
            days, ticks = days + 1, 0
        return b'\x08' + struct.pack('<iI', days, ticks)
    if kind == 'DATE':
        d = v if isinstance(v, datetime.date) else parse_datetime(v).date()
        if isinstance(d, datetime.datetime):
            d = d.date()
        return b'\x03' + (d - DATE_BASE).days.to_bytes(3, 'little')
    raise ProtocolError('cannot encode %s' % kind)


def to_decimal(v, scale):
    if isinstance(v, float):
        v = repr(v)
    return decimal.Decimal(v).quantize(decimal.Decimal(1).scaleb(-scale), rounding=decimal.ROUND_HALF_UP)


def parse_datetime(s):
    s = str(s).strip()
    for fmt in ('%Y-%m-%d %H:%M:%S.%f', '%Y-%m-%d %H:%M:%S', '%Y-%m-%d'):
        try:
            return datetime.datetime.strptime(s, fmt)
        except ValueError:
            pass
    raise ProtocolError('bad datetime %r' % s)


def format_datetime(d):
    return d.strftime('%Y-%m-%d %H:%M:%S.') + '%03d' % (d.microsecond // 1000)


# ---------------------------------------------------------------- requests

class Reader:
    def __init__(self, data, pos=0):
        self.data, self.pos = data, pos

    def take(self, n):
        if self.pos + n > len(self.data):
            raise ProtocolError('truncated request')
        b = self.data[self.pos:self.pos + n]
        self.pos += n
        return b

    def u8(self):
        return self.take(1)[0]

    def unpack(self, fmt):
        return struct.unpack('<' + fmt, self.take(struct.calcsize('<' + fmt)))[0]

    def more(self):
        return self.pos < len(self.data)


def skip_all_headers(data):
    if len(data) >= 4:
        total = struct.unpack_from('<I', data, 0)[0]
        if 4 <= total <= len(data):
            return total
    return 0


def parse_sqlbatch(data):
    return data[skip_all_headers(data):].decode('utf-16-le')


def parse_transmgr(data):
    r = Reader(data, skip_all_headers(data))
    return r.unpack('H')


def parse_rpc(data):
    """Returns a list of (procname or proc id, [(name, value, typedesc)])."""
    r = Reader(data, skip_all_headers(data))
    calls = []
    while r.more():
        ln = r.unpack('H')
        proc = r.unpack('H') if ln == 0xFFFF else r.take(ln * 2).decode('utf-16-le')
        r.unpack('H')  # option flags
        params = []
        while r.more():
            b = r.data[r.pos]
            if b in (0x80, 0xFE, 0xFF):
                r.pos += 1
                break
            nlen = r.u8()
            name = r.take(nlen * 2).decode('utf-16-le')
            r.u8()  # status flags
            value, typedesc = read_typed_value(r)
            params.append((name, value, typedesc))
        calls.append((proc, params))
    return calls


def _read_plp(r):
    total = r.unpack('Q')
    if total == 0xFFFFFFFFFFFFFFFF:
        return None
    parts = []
    while True:
        n = r.unpack('I')
        if n == 0:
            break
        parts.append(r.take(n))
    return b''.join(parts)


def read_typed_value(r):
    """Reads TYPE_INFO and a value; returns (python value, T-SQL type name)."""
    t = r.u8()
    fixed = {0x30: (1, 'tinyint'), 0x34: (2, 'smallint'), 0x38: (4, 'int'), 0x7F: (8, 'bigint'),
             0x32: (1, 'bit'), 0x3B: (4, 'real'), 0x3E: (8, 'float'), 0x3D: (8, 'datetime'),
             0x3A: (4, 'smalldatetime'), 0x3C: (8, 'money'), 0x7A: (4, 'smallmoney'), 0x1F: (0, 'null')}
    if t in fixed:
        n, name = fixed[t]
        return _decode_fixed(t, r.take(n)), name
    if t in (0x26, 0x68, 0x6D, 0x6E, 0x6F, 0x24):
        r.u8()  # max length
        n = r.u8()
        raw = r.take(n) if n else None
        if t == 0x26:
            name = {1: 'tinyint', 2: 'smallint', 4: 'int', 8: 'bigint'}.get(n, 'int')
            return (int.from_bytes(raw, 'little', signed=(n != 1)) if raw else None), name
        if t == 0x68:
            return (raw[0] if raw else None), 'bit'
        if t == 0x6D:
            if raw is None:
                return None, 'float'
            return struct.unpack('<f' if n == 4 else '<d', raw)[0], 'real' if n == 4 else 'float'
        if t == 0x6E:
            return (_decode_fixed(0x3C if n == 8 else 0x7A, raw) if raw else None), 'money'
        if t == 0x6F:
            return (_decode_fixed(0x3D if n == 8 else 0x3A, raw) if raw else None), 'datetime'
        return (str(uuid.UUID(bytes_le=raw)).upper() if raw else None), 'uniqueidentifier'
    if t in (0x6A, 0x6C, 0x37, 0x3F):
        r.u8()
        prec, scale = r.u8(), r.u8()
        n = r.u8()
        name = 'decimal(%d,%d)' % (prec, scale)
        if not n:
            return None, name
        raw = r.take(n)
        val = decimal.Decimal(int.from_bytes(raw[1:], 'little')).scaleb(-scale)
        return (val if raw[0] == 1 else -val), name
    if t == 0x28:
        n = r.u8()
        if not n:
            return None, 'date'
        d = DATE_BASE + datetime.timedelta(days=int.from_bytes(r.take(3), 'little'))
        return d.strftime('%Y-%m-%d'), 'date'
    if t in (0x29, 0x2A, 0x2B):
        scale = r.u8()
        n = r.u8()
        if not n:
            return None, 'datetime'
        raw = r.take(n)
        tlen = 3 if scale <= 2 else 4 if scale <= 4 else 5
        ticks = int.from_bytes(raw[:tlen], 'little')
        secs = ticks / (10 ** scale)
        if t == 0x29:
            base = datetime.datetime(1900, 1, 1)
        else:
            base = datetime.datetime.combine(DATE_BASE + datetime.timedelta(
                days=int.from_bytes(raw[tlen:tlen + 3], 'little')), datetime.time())
        return format_datetime(base + datetime.timedelta(seconds=secs)), 'datetime'
    if t in (0xA7, 0xAF, 0xE7, 0xEF, 0xA5, 0xAD):
        maxlen = r.unpack('H')
        char = t in (0xA7, 0xAF, 0xE7, 0xEF)
        if char:
            r.take(5)
        if maxlen == 0xFFFF:
            raw = _read_plp(r)
        else:
            n = r.unpack('H')
            raw = None if n == 0xFFFF else r.take(n)
        return _decode_chars(t, raw), ('nvarchar' if t in (0xE7, 0xEF) else 'varchar' if char else 'varbinary')
    if t in (0x23, 0x63, 0x22):
        r.unpack('I')
        if t != 0x22:
            r.take(5)
        n = r.unpack('I')
        raw = None if n == 0xFFFFFFFF else r.take(n)
        return _decode_chars({0x23: 0xA7, 0x63: 0xE7, 0x22: 0xA5}[t], raw), 'nvarchar'
    raise ProtocolError('unsupported parameter type 0x%02X' % t)


def _decode_chars(t, raw):
    if raw is None:
        return None
    if t in (0xE7, 0xEF):
        return raw.decode('utf-16-le')
    if t in (0xA7, 0xAF):
        return raw.decode('cp1252', 'replace')
    return raw


def _decode_fixed(t, raw):
    if t == 0x1F:
        return None
    if t in (0x30, 0x34, 0x38, 0x7F):
        return int.from_bytes(raw, 'little', signed=(t != 0x30))
    if t == 0x32:
        return raw[0]
    if t == 0x3B:
        return struct.unpack('<f', raw)[0]
    if t == 0x3E:
        return struct.unpack('<d', raw)[0]
    if t == 0x3C:
        hi, lo = struct.unpack('<iI', raw)
        return decimal.Decimal((hi << 32) | lo).scaleb(-4)
    if t == 0x7A:
        return decimal.Decimal(struct.unpack('<i', raw)[0]).scaleb(-4)
    if t == 0x3D:
        days, ticks = struct.unpack('<iI', raw)
        ms = round(ticks * 10 / 3)
        return format_datetime(DT_BASE + datetime.timedelta(days=days, milliseconds=ms))
    if t == 0x3A:
        days, mins = struct.unpack('<HH', raw)
        return format_datetime(DT_BASE + datetime.timedelta(days=days, minutes=mins))
    raise ProtocolError('type 0x%02X' % t)
