# Stands in for SQL Server (for this project's tests and local runs): sessions over a SQLite file,
# the statement interpreter (variables, IF, procedures, transactions), type conversions and the
# T-SQL functions registered into SQLite.
import calendar
import datetime
import decimal
import glob
import itertools
import os
import re
import sqlite3
import sys
import traceback

from tsql import (TSQLError, Tok, Translator, analyze_select, build_tree, depths, item_alias,
                  parse_batch, parse_proc, parse_type, qident, split_batches, split_nodes, split_top,
                  sql_str, syntax_error, tokenize, KEYWORDS, Group)

BUSY_TIMEOUT = 30.0
CMD_SELECT, CMD_INSERT, CMD_DELETE, CMD_UPDATE, CMD_EXEC = 0xC1, 0xC3, 0xC4, 0xC5, 0xE0
DONE_ERROR = 0x02
TOK_DONE, TOK_DONEPROC, TOK_DONEINPROC = 0xFD, 0xFE, 0xFF
CANON_DT = re.compile(r'^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}\.\d{3}$')
DT_BASE = datetime.datetime(1900, 1, 1)

sqlite3.register_adapter(decimal.Decimal, float)

# ---------------------------------------------------------------- types

INT_TYPES = {'int': (-2 ** 31, 2 ** 31 - 1), 'smallint': (-2 ** 15, 2 ** 15 - 1), 'tinyint': (0, 255),
             'bigint': (-2 ** 63, 2 ** 63 - 1)}
CHAR_TYPES = {'char', 'varchar', 'nchar', 'nvarchar', 'text', 'ntext', 'sysname', 'xml', 'time',
              'uniqueidentifier'}
DT_TYPES = {'datetime', 'datetime2', 'smalldatetime', 'date', 'datetimeoffset'}
BIN_TYPES = {'binary', 'varbinary', 'image', 'timestamp', 'rowversion'}


def split_type(t):
    m = re.match(r'\s*([a-z0-9_]+)\s*(?:\((.*)\))?\s*$', t.lower())
    if not m:
        raise TSQLError("Column, parameter, or variable: cannot find data type %s." % t, 2715)
    args = []
    for a in (m.group(2) or '').split(','):
        a = a.strip()
        if a == 'max':
            args.append(-1)
        elif a:
            args.append(int(a))
    base = m.group(1)
    if base not in INT_TYPES and base not in CHAR_TYPES and base not in DT_TYPES and base not in BIN_TYPES \
            and base not in ('bit', 'decimal', 'numeric', 'money', 'smallmoney', 'float', 'real'):
        raise TSQLError("Column, parameter, or variable: cannot find data type %s." % base, 2715)
    return base, args


def result_kind(t):
    """T-SQL type -> (TDS result kind, precision, scale)."""
    base, args = split_type(t)
    if base in ('int', 'smallint', 'tinyint'):
        return ('INT', 0, 0)
    if base == 'bigint':
        return ('BIGINT', 0, 0)
    if base == 'bit':
        return ('BIT', 0, 0)
    if base in ('decimal', 'numeric'):
        return ('DECIMAL', args[0] if args else 18, args[1] if len(args) > 1 else 0)
    if base in ('money', 'smallmoney'):
        return ('MONEY', 19, 4)
    if base == 'float':
        return ('REAL', 0, 0) if args and args[0] <= 24 else ('FLOAT', 0, 0)
    if base == 'real':
        return ('REAL', 0, 0)
    if base in ('datetime', 'datetime2', 'smalldatetime', 'datetimeoffset'):
        return ('DATETIME', 0, 0)
    if base == 'date':
        return ('DATE', 0, 0)
    if base in BIN_TYPES:
        return ('VARBINARY', 0, 0)
    return ('NVARCHAR', 0, 0)


def kind_to_type(kind, p, s):
    return {'INT': 'int', 'BIGINT': 'bigint', 'BIT': 'bit', 'MONEY': 'money', 'FLOAT': 'float',
            'REAL': 'real', 'DATETIME': 'datetime', 'DATE': 'date', 'VARBINARY': 'varbinary(max)',
            'NVARCHARMAX': 'nvarchar(max)', 'NVARCHAR': 'nvarchar(4000)'}.get(kind) or 'decimal(%d,%d)' % (p, s)


class Typed:
    """A value read from a declared column, tagged with that column's result type."""
    __slots__ = ('kind', 'p', 's', 'v')

    def __init__(self, kind, p, s, v):
        self.kind, self.p, self.s, self.v = kind, p, s, v


def _converter(kind, p, s):
    def conv(b):
        try:
            if kind in ('INT', 'BIGINT', 'BIT'):
                v = int(b)
            elif kind in ('DECIMAL', 'MONEY'):
                v = decimal.Decimal(b.decode())
            elif kind in ('FLOAT', 'REAL'):
                v = float(b)
            else:
                v = b.decode('utf-8', 'replace')
        except (ValueError, decimal.InvalidOperation):
            v = b.decode('utf-8', 'replace')
        return Typed(kind, p, s, v)
    return conv


_registered = set()


def sqlite_decl(t):
    """The SQLite declared type for a T-SQL column type: it picks the column affinity and names
    the converter that tags values read from the column with their T-SQL result type."""
    kind, p, s = result_kind(t)
    decl = {'DECIMAL': 'DECIMAL_%d_%d' % (p, s), 'VARBINARY': 'BLOB'}.get(kind, kind)
    # Text columns get no converter: sqlite3 hands a converter None for an empty string.
    if decl not in _registered and decl not in ('BLOB', 'NVARCHAR'):
        sqlite3.register_converter(decl, _converter(kind, p, s))
        _registered.add(decl)
    return decl


sqlite3.register_converter('INTEGER', _converter('INT', 0, 0))

# ---------------------------------------------------------------- conversions

MONTHS = ['Jan', 'Feb', 'Mar', 'Apr', 'May', 'Jun', 'Jul', 'Aug', 'Sep', 'Oct', 'Nov', 'Dec']


def fmt_dt(d):
    return d.strftime('%Y-%m-%d %H:%M:%S.') + '%03d' % (d.microsecond // 1000)


def parse_dt(v, quiet=False):
    """A date/time from a value as SQL Server would read it; returns datetime."""
    if isinstance(v, datetime.datetime):
        return v
    if isinstance(v, (int, float, decimal.Decimal)) and not isinstance(v, bool):
        return DT_BASE + datetime.timedelta(days=float(v))
    s = str(v).strip()
    if s == '':
        return DT_BASE
    m = re.fullmatch(r'(\d{4})-?(\d{1,2})-?(\d{1,2})(?:[ T](\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,7}))?)?\s*([AaPp][Mm])?)?', s)
    if m and (('-' in s) or len(s) >= 8):
        y, mo, d = int(m.group(1)), int(m.group(2)), int(m.group(3))
        rest = m.groups()[3:]
    else:
        m = re.fullmatch(r'(\d{1,2})[/.-](\d{1,2})[/.-](\d{2}|\d{4})(?:\s+(\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,7}))?)?\s*([AaPp][Mm])?)?', s)
        if m:
            mo, d, y = int(m.group(1)), int(m.group(2)), int(m.group(3))
            y = y + 2000 if y < 50 else y + 1900 if y < 100 else y
            rest = m.groups()[3:]
        else:
            m = re.fullmatch(r'([A-Za-z]{3})[a-z]*\s+(\d{1,2}),?\s+(\d{4})(?:\s+(\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,7}))?)?\s*([AaPp][Mm])?)?', s)
            if not m or m.group(1).title() not in MONTHS:
                if quiet:
                    return None
                raise TSQLError('Conversion failed when converting date and/or time from character string.', 241)
            mo, d, y = MONTHS.index(m.group(1).title()) + 1, int(m.group(2)), int(m.group(3))
            rest = m.groups()[3:]
    hh, mi, ss, frac, ampm = rest
    hh, mi, ss = int(hh or 0), int(mi or 0), int(ss or 0)
    if ampm:
        hh = hh % 12 + (12 if ampm.upper() == 'PM' else 0)
    us = int((frac or '0').ljust(6, '0')[:6])
    try:
        return datetime.datetime(y, mo, d, hh, mi, ss, us)
    except ValueError:
        if quiet:
            return None
        raise TSQLError('Conversion failed when converting date and/or time from character string.', 241)


def dt_style(d, style):
    h12 = d.hour % 12 or 12
    ampm = 'AM' if d.hour < 12 else 'PM'
    style = 0 if style is None else int(style)
    if style in (0, 100):
        return '%s %2d %d %2d:%02d%s' % (MONTHS[d.month - 1], d.day, d.year, h12, d.minute, ampm)
    formats = {1: '%m/%d/%y', 101: '%m/%d/%Y', 3: '%d/%m/%y', 103: '%d/%m/%Y', 10: '%m-%d-%y',
               110: '%m-%d-%Y', 11: '%y/%m/%d', 111: '%Y/%m/%d', 12: '%y%m%d', 112: '%Y%m%d',
               23: '%Y-%m-%d', 8: '%H:%M:%S', 108: '%H:%M:%S', 20: '%Y-%m-%d %H:%M:%S',
               120: '%Y-%m-%d %H:%M:%S', 106: '%d {} %Y', 107: '{} %d, %Y'}
    if style in (21, 121, 25):
        return fmt_dt(d)
    if style == 126:
        return fmt_dt(d).replace(' ', 'T')
    if style in formats:
        return d.strftime(formats[style]).replace('{}', MONTHS[d.month - 1])
    raise TSQLError('%d is not a valid style number when converting from datetime to a character string.' % style, 281)


def fmt_float(v):
    if v == int(v) and abs(v) < 1e15:
        return str(int(v))
    return repr(v)


def to_str(v, style=None):
    if v is None:
        return None
    if isinstance(v, bool):
        return '1' if v else '0'
    if isinstance(v, int):
        return str(v)
    if isinstance(v, float):
        return fmt_float(v)
    if isinstance(v, decimal.Decimal):
        return format(v, 'f')
    if isinstance(v, bytes):
        return v.decode('latin-1')
    if isinstance(v, datetime.datetime):
        return dt_style(v, style)
    if CANON_DT.match(v):
        return dt_style(parse_dt(v), style)
    return v


def _numeric_text(v, target, mode):
    s = v.strip()
    if mode == 'param' or target in ('numeric', 'float', 'real', 'money'):
        bad = TSQLError('Error converting data type varchar to %s.' % target, 8114)
    else:
        bad = TSQLError("Conversion failed when converting the varchar value '%s' to data type %s." % (v, target), 245)
    return s, bad


def convert(v, t, mode='cast', style=None):
    """Converts a value to T-SQL type t. mode: cast (CAST/CONVERT), set (variables, default
    length 1 for char types), param (procedure arguments), store (column values: too long is
    an error)."""
    if v is None:
        return None
    if isinstance(v, Typed):
        v = v.v
    base, args = split_type(t)
    if base in INT_TYPES:
        if isinstance(v, bool):
            n = int(v)
        elif isinstance(v, int):
            n = v
        elif isinstance(v, (float, decimal.Decimal)):
            n = int(v)
        elif isinstance(v, bytes):
            n = int.from_bytes(v, 'big')
        else:
            s, bad = _numeric_text(to_str(v), base, mode)
            if s == '':
                n = 0
            elif re.fullmatch(r'[+-]?\d+', s):
                n = int(s)
            else:
                raise bad
        lo, hi = INT_TYPES[base]
        if not lo <= n <= hi:
            raise TSQLError('Arithmetic overflow error converting expression to data type %s.' % base, 8115)
        return n
    if base == 'bit':
        if isinstance(v, str):
            s = v.strip().lower()
            if s in ('true', 'false'):
                return 1 if s == 'true' else 0
            s, bad = _numeric_text(s, 'bit', mode)
            try:
                return 1 if float(s or '0') != 0 else 0
            except ValueError:
                raise bad
        return 1 if v else 0
    if base in ('decimal', 'numeric', 'money', 'smallmoney'):
        if base in ('decimal', 'numeric'):
            p, sc = (args + [18, 0][len(args):])[:2] if args else (18, 0)
        else:
            p, sc = 19, 4
        if isinstance(v, float):
            d = decimal.Decimal(repr(v))
        elif isinstance(v, str):
            s, bad = _numeric_text(v, 'money' if 'money' in base else 'numeric', mode)
            if 'money' in base:
                s = s.lstrip('$').replace(',', '') or '0'
            try:
                d = decimal.Decimal(s)
            except decimal.InvalidOperation:
                raise bad
            if not d.is_finite():
                raise bad
        else:
            d = decimal.Decimal(int(v) if isinstance(v, bool) else v)
        d = d.quantize(decimal.Decimal(1).scaleb(-sc), rounding=decimal.ROUND_HALF_UP)
        if abs(d) >= decimal.Decimal(10) ** (p - sc):
            raise TSQLError('Arithmetic overflow error converting %s to data type numeric.' % ('expression' if not isinstance(v, str) else 'varchar'), 8115)
        return int(d) if sc == 0 else float(d)
    if base in ('float', 'real'):
        if isinstance(v, str):
            s, bad = _numeric_text(v, 'float', mode)
            try:
                return float(s or '0')
            except ValueError:
                raise bad
        return float(v)
    if base in DT_TYPES:
        d = parse_dt(v)
        if base == 'date':
            d = datetime.datetime(d.year, d.month, d.day)
        elif base == 'smalldatetime':
            d = d.replace(second=0, microsecond=0)
        return fmt_dt(d)
    if base in BIN_TYPES:
        return v if isinstance(v, bytes) else str(v).encode('utf-8')
    s = to_str(v, style)
    if base in ('text', 'ntext', 'xml', 'uniqueidentifier', 'time'):
        return s
    limit = args[0] if args else (30 if mode == 'cast' else 4000 if mode == 'store' else 1)
    if base == 'sysname':
        limit = 128
    if limit != -1 and len(s) > limit:
        if mode == 'store':
            raise TSQLError('String or binary data would be truncated.', 8152)
        s = s[:limit]
    return s


def _num(v, other):
    """A string used in arithmetic with a number converts to that number's type."""
    s = v.strip()
    try:
        if isinstance(other, int) and re.fullmatch(r'[+-]?\d+', s or '0'):
            return int(s or '0')
        return float(s or '0')
    except ValueError:
        raise TSQLError("Conversion failed when converting the varchar value '%s' to data type %s." %
                        (v, 'int' if isinstance(other, int) else 'float'), 245)


def t_add(a, b):
    if a is None or b is None:
        return None
    if isinstance(a, str) and isinstance(b, str):
        return a + b
    if isinstance(a, str) and CANON_DT.match(a) and not isinstance(b, str):
        return fmt_dt(parse_dt(a) + datetime.timedelta(days=float(b)))
    if isinstance(b, str) and CANON_DT.match(b) and not isinstance(a, str):
        return fmt_dt(parse_dt(b) + datetime.timedelta(days=float(a)))
    if isinstance(a, bytes) or isinstance(b, bytes):
        return (a if isinstance(a, bytes) else str(a).encode()) + (b if isinstance(b, bytes) else str(b).encode())
    if isinstance(a, str):
        a = _num(a, b)
    if isinstance(b, str):
        b = _num(b, a)
    return a + b


def t_sub(a, b):
    if a is None or b is None:
        return None
    if isinstance(a, str) and CANON_DT.match(a):
        if isinstance(b, str) and CANON_DT.match(b):
            return (parse_dt(a) - parse_dt(b)).total_seconds() / 86400.0
        return fmt_dt(parse_dt(a) - datetime.timedelta(days=float(_num(b, 0.0) if isinstance(b, str) else b)))
    if isinstance(a, str):
        a = _num(a, b)
    if isinstance(b, str):
        b = _num(b, a)
    return a - b


def _add_months(d, n):
    m = d.month - 1 + n
    y, m = d.year + m // 12, m % 12 + 1
    return d.replace(year=y, month=m, day=min(d.day, calendar.monthrange(y, m)[1]))


def t_dateadd(part, n, v):
    if n is None or v is None:
        return None
    d = parse_dt(v)
    n = int(float(n)) if part not in ('day', 'dayofyear', 'weekday') else float(n)
    if part == 'year':
        d = _add_months(d, 12 * n)
    elif part == 'quarter':
        d = _add_months(d, 3 * n)
    elif part == 'month':
        d = _add_months(d, n)
    elif part in ('day', 'dayofyear', 'weekday'):
        d = d + datetime.timedelta(days=int(n))
    elif part == 'week':
        d = d + datetime.timedelta(weeks=n)
    else:
        d = d + datetime.timedelta(**{{'hour': 'hours', 'minute': 'minutes', 'second': 'seconds',
                                       'millisecond': 'milliseconds'}[part]: n})
    return fmt_dt(d)


def t_datediff(part, a, b):
    if a is None or b is None:
        return None
    a, b = parse_dt(a), parse_dt(b)
    if part == 'year':
        return b.year - a.year
    if part == 'quarter':
        return (b.year * 4 + (b.month - 1) // 3) - (a.year * 4 + (a.month - 1) // 3)
    if part == 'month':
        return (b.year * 12 + b.month) - (a.year * 12 + a.month)
    if part in ('day', 'dayofyear', 'weekday'):
        return (b.date() - a.date()).days
    if part == 'week':
        return b.toordinal() // 7 - a.toordinal() // 7
    unit = {'hour': 3600, 'minute': 60, 'second': 1, 'millisecond': 0.001}[part]

    def trunc(d):
        secs = (d - DT_BASE).total_seconds()
        return secs // unit if unit >= 1 else round(secs * 1000)
    return int(trunc(b) - trunc(a))


def t_datepart(part, v):
    if v is None:
        return None
    d = parse_dt(v)
    if part == 'quarter':
        return (d.month - 1) // 3 + 1
    if part == 'dayofyear':
        return d.timetuple().tm_yday
    if part == 'weekday':
        return d.isoweekday() % 7 + 1
    if part == 'week':
        jan1 = datetime.datetime(d.year, 1, 1)
        return (d.timetuple().tm_yday + jan1.isoweekday() % 7 - 1) // 7 + 1
    if part == 'millisecond':
        return d.microsecond // 1000
    return getattr(d, part)


def t_datename(part, v):
    if v is None:
        return None
    d = parse_dt(v)
    if part == 'month':
        return calendar.month_name[d.month]
    if part == 'weekday':
        return calendar.day_name[d.weekday()]
    return str(t_datepart(part, v))


def t_left(s, n):
    if s is None or n is None:
        return None
    s = to_str(s)
    return s[:max(int(n), 0)]


def t_right(s, n):
    if s is None or n is None:
        return None
    s, n = to_str(s), int(n)
    return s[-n:] if n > 0 else ''


def t_len(s):
    return None if s is None else len(to_str(s).rstrip(' '))


def t_charindex(find, s, start=1):
    if find is None or s is None:
        return None
    return to_str(s).lower().find(to_str(find).lower(), max(int(start or 1), 1) - 1) + 1


def t_getdate():
    return fmt_dt(datetime.datetime.now())


# ---------------------------------------------------------------- errors

def map_sqlite_error(e):
    msg = str(e)
    m = re.match(r'no such table: (?:\w+\.)?(.+)', msg)
    if m:
        return TSQLError("Invalid object name '%s'." % m.group(1), 208)
    m = re.match(r'no such column: (?:.*\.)?(.+)', msg)
    if m:
        return TSQLError("Invalid column name '%s'." % m.group(1), 207)
    m = re.match(r'ambiguous column name: (?:.*\.)?(.+)', msg)
    if m:
        return TSQLError("Ambiguous column name '%s'." % m.group(1), 209)
    m = re.match(r'no such function: (.+)', msg)
    if m:
        name = m.group(1).replace('tsql_', '')
        return TSQLError("'%s' is not a recognized built-in function name." % name, 195)
    m = re.match(r'NOT NULL constraint failed: (\S+)\.(\S+)', msg)
    if m:
        return TSQLError("Cannot insert the value NULL into column '%s', table '%s'; column does not allow "
                         "nulls. INSERT fails." % (m.group(2), m.group(1)), 515)
    m = re.match(r'UNIQUE constraint failed: (\S+?)\.', msg)
    if m:
        return TSQLError("Violation of PRIMARY KEY constraint 'PK_%s'. Cannot insert duplicate key in object "
                         "'dbo.%s'." % (m.group(1), m.group(1)), 2627)
    m = re.match(r'near "(.*)": syntax error', msg)
    if m:
        return TSQLError("Incorrect syntax near '%s'." % m.group(1), 102)
    if 'database is locked' in msg:
        return TSQLError('Lock request time out period exceeded.', 1222)
    if 'incomplete input' in msg:
        return TSQLError("Incorrect syntax near the end of the batch.", 102)
    return TSQLError(msg, 50000)


class Return(Exception):
    def __init__(self, value):
        self.value = value


# ---------------------------------------------------------------- catalog

class Column:
    __slots__ = ('name', 'type', 'identity')

    def __init__(self, name, type, identity=False):
        self.name, self.type, self.identity = name, type, identity


class Table:
    def __init__(self, name, cols, temp=False):
        self.name, self.cols, self.temp = name, cols, temp
        self.identity = next((c for c in cols if c.identity), None)

    def col(self, name):
        for c in self.cols:
            if c.name.lower() == name.lower():
                return c
        raise TSQLError("Invalid column name '%s'." % name, 207)


CATALOG_DDL = ['CREATE TABLE IF NOT EXISTS _tsql_columns (tbl TEXT COLLATE NOCASE, ord NUMBER, col TEXT, type TEXT, ident NUMBER)',
               'CREATE TABLE IF NOT EXISTS _tsql_procs (name TEXT PRIMARY KEY COLLATE NOCASE, source TEXT)']


class Proc:
    def __init__(self, source):
        self.name, params, self.body = parse_proc(source)
        self.params = [(n, t, has, d) for n, t, has, d in params]


_proc_cache = {}


# ---------------------------------------------------------------- session

class Scope:
    """One batch, procedure call or sp_executesql: variables, SCOPE_IDENTITY, temp tables made
    here, and whether its statements are inside a procedure (DONEINPROC)."""

    def __init__(self, session, vars=None, inproc=False, proc=''):
        self.session, self.vars, self.inproc, self.proc = session, vars or {}, inproc, proc
        self.identity = None
        self.temps = []

    def var_value(self, name):
        v = self.vars.get(name.lower())
        if v is None:
            raise TSQLError('Must declare the scalar variable "%s".' % name, 137)
        return v[1]

    def sysvar(self, name):
        s = self.session
        u = name.upper()
        if u == '@@ROWCOUNT':
            return s.rowcount
        if u == '@@IDENTITY':
            return s.identity
        if u == '@@TRANCOUNT':
            return s.trancount
        if u == '@@ERROR':
            return 0
        if u == '@@SPID':
            return s.spid
        if u == '@@VERSION':
            return 'Microsoft SQL Server (SQLite stand-in)'
        raise TSQLError('Must declare the scalar variable "%s".' % name, 137)

    def scope_identity(self):
        return self.identity

    def ident_current(self, name):
        return self.session.ident_current(name)


class Session:
    _spids = itertools.count(51)

    def __init__(self, path):
        self.conn = sqlite3.connect(path, timeout=BUSY_TIMEOUT, isolation_level=None,
                                    detect_types=sqlite3.PARSE_DECLTYPES, check_same_thread=False)
        for (t,) in self.conn.execute('SELECT DISTINCT type FROM _tsql_columns').fetchall():
            sqlite_decl(t)
        self.pending = None
        for name, n, fn in [('tsql_add', 2, t_add), ('tsql_sub', 2, t_sub), ('tsql_cast', -1, self._cast),
                            ('tsql_store', 2, lambda v, t: convert(v, t, 'store')),
                            ('tsql_left', 2, t_left), ('tsql_right', 2, t_right), ('tsql_len', 1, t_len),
                            ('tsql_year', 1, lambda v: t_datepart('year', v)),
                            ('tsql_month', 1, lambda v: t_datepart('month', v)),
                            ('tsql_day', 1, lambda v: t_datepart('day', v)),
                            ('tsql_dateadd', 3, t_dateadd), ('tsql_datediff', 3, t_datediff),
                            ('tsql_datepart', 2, t_datepart), ('tsql_datename', 2, t_datename),
                            ('tsql_charindex', -1, t_charindex), ('tsql_getdate', 0, t_getdate)]:
            self.conn.create_function(name, n, self._wrap(fn), deterministic=(name != 'tsql_getdate'))
        self.spid = next(Session._spids)
        self.trancount = 0
        self.tran_id = 0
        self.nocount = False
        self.identity = None
        self.rowcount = 0
        self.temp = {}
        self.out = []

    def close(self):
        try:
            if self.trancount:
                self.conn.execute('ROLLBACK')
        except sqlite3.Error:
            pass
        self.conn.close()

    def _wrap(self, fn):
        def call(*args):
            try:
                return fn(*args)
            except TSQLError as e:
                self.pending = e
                raise
            except Exception as e:
                self.pending = TSQLError(str(e))
                raise
        return call

    @staticmethod
    def _cast(v, t, style=None):
        return convert(v, t, 'cast', style)

    # ---- SQL helpers
    def run_sql(self, sql, params=()):
        self.pending = None
        try:
            return self.conn.execute(sql, params)
        except sqlite3.Error as e:
            raise self.pending or map_sqlite_error(e)

    def fetch(self, sql, params=()):
        cur = self.run_sql(sql, params)
        try:
            raw = cur.fetchall()
        except sqlite3.Error as e:
            raise self.pending or map_sqlite_error(e)
        names = [d[0] for d in cur.description] if cur.description else []
        decl = [None] * len(names)
        rows = []
        for r in raw:
            out = []
            for i, v in enumerate(r):
                if type(v) is Typed:
                    if decl[i] is None:
                        decl[i] = (v.kind, v.p, v.s)
                    v = v.v
                out.append(v)
            rows.append(out)
        return names, decl, rows

    def emit(self, *event):
        self.out.append(event)

    def done(self, scope, cmd, count, status=0):
        self.emit('done', TOK_DONEINPROC if scope.inproc else TOK_DONE, status, cmd,
                  None if (self.nocount or count is None) else count)

    # ---- catalog
    def table(self, name, required=True):
        if name.startswith('#'):
            t = self.temp.get(name.lower())
        else:
            rows = self.conn.execute('SELECT tbl, col, type, ident FROM _tsql_columns WHERE tbl = ? ORDER BY ord',
                                     (name,)).fetchall()
            t = Table(rows[0][0], [Column(r[1], r[2], bool(r[3])) for r in rows]) if rows else None
        if t is None and required:
            raise TSQLError("Invalid object name '%s'." % name, 208)
        return t

    def ident_current(self, name):
        t = self.table(name, required=False)
        if t is None or t.identity is None:
            return None
        seq = self.conn.execute('SELECT seq FROM %ssqlite_sequence WHERE name = ? COLLATE NOCASE'
                                % ('temp.' if t.temp else ''), (t.name,)).fetchone()
        return int(seq[0]) if seq else 1

    def create_table(self, name, cols, scope, pk=None, uniques=(), defaults=None, notnull=(), seed=1):
        temp = name.startswith('#')
        if (self.temp.get(name.lower()) if temp else self.table(name, required=False)) is not None or (
                not temp and self.conn.execute("SELECT 1 FROM sqlite_master WHERE name = ? COLLATE NOCASE",
                                               (name,)).fetchone()):
            raise TSQLError("There is already an object named '%s' in the database." % name, 2714)
        defaults = defaults or {}
        ident = next((c for c in cols if c.identity), None)
        parts = []
        for c in cols:
            lname = c.name.lower()
            if c.identity:
                parts.append('%s INTEGER PRIMARY KEY AUTOINCREMENT' % qident(c.name))
                continue
            decl = sqlite_decl(c.type)
            s = '%s %s' % (qident(c.name), decl)
            if lname in notnull or (pk and lname in [p.lower() for p in pk]):
                s += ' NOT NULL'
            if lname in defaults:
                s += ' DEFAULT (%s)' % defaults[lname]
            if decl == 'NVARCHAR':
                s += ' COLLATE NOCASE'
            parts.append(s)
        if pk and not (ident and [p.lower() for p in pk] == [ident.name.lower()]):
            parts.append('%s (%s)' % ('UNIQUE' if ident else 'PRIMARY KEY', ', '.join(qident(p) for p in pk)))
        for u in uniques:
            parts.append('UNIQUE (%s)' % ', '.join(qident(p) for p in u))
        self.run_sql('CREATE %sTABLE %s (%s)' % ('TEMP ' if temp else '', qident(name), ', '.join(parts)))
        if ident and seed != 1:
            self.run_sql('INSERT INTO %ssqlite_sequence (name, seq) VALUES (?, ?)' % ('temp.' if temp else ''),
                         (name, seed - 1))
        if temp:
            self.temp[name.lower()] = Table(name, cols, temp=True)
            scope.temps.append(name)
        else:
            for i, c in enumerate(cols):
                self.run_sql('INSERT INTO _tsql_columns (tbl, ord, col, type, ident) VALUES (?, ?, ?, ?, ?)',
                             (name, i, c.name, c.type, int(c.identity)))

    def drop_temps(self, names):
        for name in names:
            if self.temp.pop(name.lower(), None) is not None:
                try:
                    self.conn.execute('DROP TABLE temp.%s' % qident(name))
                except sqlite3.Error:
                    pass

    # ---- requests
    def run_batch(self, text):
        self.out = []
        scope = Scope(self)
        try:
            self.exec_stmts(parse_batch(text), scope)
        except Return:
            pass
        except TSQLError as e:
            self.fail(e, TOK_DONE)
        except Exception as e:
            self.internal(e, TOK_DONE)
        if not self.out or self.out[-1][0] != 'done' or self.out[-1][1] != TOK_DONE:
            self.emit('done', TOK_DONE, 0, 0, None)
        return self.out

    def run_rpc(self, calls):
        self.out = []
        for proc, params in calls:
            try:
                if proc == 10 or (isinstance(proc, str) and proc.lower() in ('sp_executesql', 'dbo.sp_executesql')):
                    self.rpc_executesql(params)
                elif isinstance(proc, str) and proc.lower() == 'sp_reset_connection':
                    self.reset()
                elif isinstance(proc, int):
                    raise TSQLError('The SQL Server stand-in does not support RPC procedure id %d.' % proc, 50000)
                else:
                    toks = tokenize(proc)
                    name = [t for t in toks if t.kind in ('name', 'qname')][-1].value
                    args = [((n or None), v) for n, v, _ in params]
                    status = self.call_proc(name, args, Scope(self))
                    self.emit('ret', status)
                self.emit('done', TOK_DONEPROC, 0, CMD_EXEC, None)
            except TSQLError as e:
                self.fail(e, TOK_DONEPROC)
            except Exception as e:
                self.internal(e, TOK_DONEPROC)
        return self.out

    def fail(self, e, token):
        self.emit('error', e.number, e.message, e.severity, e.state, '', 1)
        self.emit('done', token, DONE_ERROR, 0, None)

    def internal(self, e, token):
        traceback.print_exc(file=sys.stderr)
        self.fail(TSQLError('SQL Server stand-in internal error: %s: %s' % (type(e).__name__, e), 50000), token)

    def rpc_executesql(self, params):
        if not params:
            raise TSQLError("Procedure or function 'sp_executesql' expects parameter '@statement', which was not supplied.", 201)
        stmt = params[0][1] or ''
        types = {}
        rest = params[1:]
        if rest and (rest[0][0].lower() in ('@params', 'params') or (not rest[0][0] and isinstance(rest[0][1], str))):
            decl = rest[0][1] or ''
            rest = rest[1:]
            for part in split_top(tokenize(decl)):
                if part and part[0].kind == 'var':
                    typ, _ = parse_type(part, 1)
                    types[part[0].value.lower()] = typ
        vars = {}
        for name, value, typedesc in rest:
            lname = name.lower() if name.startswith('@') else '@' + name.lower()
            typ = types.get(lname) or typedesc
            if isinstance(value, decimal.Decimal):
                value = float(value)
            vars[lname] = [typ, value]
        scope = Scope(self, vars, inproc=True)
        try:
            try:
                self.exec_stmts(parse_batch(stmt), scope)
            except Return:
                pass
        finally:
            self.drop_temps(scope.temps)
        self.emit('ret', 0)

    def tm_request(self, kind):
        self.out = []
        try:
            if kind == 5:
                self.begin_tran()
            elif kind == 7:
                if self.trancount == 0:
                    raise TSQLError('The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.', 3902)
                self.trancount = 1
                self.commit()
            elif kind == 8:
                self.rollback()
            elif kind != 9:
                raise TSQLError('The SQL Server stand-in does not support transaction manager request %d.' % kind, 50000)
            self.emit('done', TOK_DONE, 0, 0, None)
        except TSQLError as e:
            self.fail(e, TOK_DONE)
        return self.out

    def reset(self):
        if self.trancount:
            try:
                self.conn.execute('ROLLBACK')
            except sqlite3.Error:
                pass
            self.trancount = 0
        self.drop_temps(list(self.temp))
        self.nocount = False
        self.identity = None
        self.rowcount = 0

    # ---- transactions
    def begin_tran(self):
        if self.trancount == 0:
            self.run_sql('BEGIN IMMEDIATE')
            self.tran_id += 1
            self.emit('env', 8, (self.spid << 32) | self.tran_id)
        self.trancount += 1

    def commit(self):
        if self.trancount == 0:
            raise TSQLError('The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.', 3902)
        self.trancount -= 1
        if self.trancount == 0:
            self.run_sql('COMMIT')
            self.emit('env', 9, (self.spid << 32) | self.tran_id)

    def rollback(self):
        if self.trancount == 0:
            raise TSQLError('The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.', 3903)
        self.trancount = 0
        self.run_sql('ROLLBACK')
        self.emit('env', 10, (self.spid << 32) | self.tran_id)

    # ---- statements
    def exec_stmts(self, stmts, scope):
        for s in stmts:
            self.exec_stmt(s, scope)

    def exec_stmt(self, s, scope):
        k = s[0]
        if k == 'block':
            self.exec_stmts(s[1], scope)
        elif k == 'if':
            branch = s[2] if self.eval_cond(s[1], scope) else s[3]
            if branch is not None:
                self.exec_stmt(branch, scope)
        elif k == 'declare':
            for name, typ, init in s[1]:
                split_type(typ)
                value = convert(self.eval_expr(init, scope), typ, 'set') if init else None
                scope.vars[name.lower()] = [typ, value]
        elif k == 'set_var':
            var = scope.vars.get(s[1].lower())
            if var is None:
                raise TSQLError('Must declare the scalar variable "%s".' % s[1], 137)
            var[1] = convert(self.eval_expr(s[2], scope), var[0], 'set')
            self.rowcount = 1
        elif k == 'set_option':
            if s[1] == 'NOCOUNT':
                self.nocount = (s[2] == 'ON')
            self.rowcount = 0
        elif k == 'return':
            value = self.eval_expr(s[1], scope) if s[1] else 0
            raise Return(convert(value, 'int') if value is not None else 0)
        elif k == 'begin_tran':
            self.begin_tran()
            self.rowcount = 0
        elif k == 'commit':
            self.commit()
            self.rowcount = 0
        elif k == 'rollback':
            self.rollback()
            self.rowcount = 0
        elif k == 'exec':
            self.exec_statement(s, scope)
        elif k == 'raiserror':
            self.raiserror(s[1], scope)
        elif k == 'create_table':
            self.do_create_table(s[1], s[2], scope)
        elif k == 'create_proc':
            Proc(s[2])
            if self.conn.execute('SELECT 1 FROM _tsql_procs WHERE name = ?', (s[1],)).fetchone():
                raise TSQLError("There is already an object named '%s' in the database." % s[1], 2714)
            self.run_sql('INSERT INTO _tsql_procs (name, source) VALUES (?, ?)', (s[1], s[2]))
        elif k == 'select':
            self.do_select(s[1], scope)
        elif k == 'insert':
            self.do_insert(s[1], scope)
        elif k == 'update':
            self.do_update(s[1], scope)
        elif k == 'delete':
            self.do_delete(s[1], scope)
        else:
            raise TSQLError('Statement %s is not supported by the SQL Server stand-in.' % k, 50000)

    def eval_expr(self, toks, scope):
        if len(toks) == 1:
            t = toks[0]
            if t.kind == 'str':
                return t.value
            if t.kind == 'var':
                return scope.var_value(t.value)
            if t.kind == 'num' and re.fullmatch(r'\d+', t.value):
                return int(t.value)
            if t.u == 'NULL':
                return None
        tr = Translator(scope)
        sql = 'SELECT ' + tr.sql(toks)
        _, _, rows = self.fetch(sql, tr.params)
        return rows[0][0] if rows else None

    def eval_cond(self, toks, scope):
        tr = Translator(scope)
        _, _, rows = self.fetch('SELECT CASE WHEN %s THEN 1 ELSE 0 END' % tr.sql(toks), tr.params)
        return bool(rows and rows[0][0])

    def raiserror(self, args, scope):
        if len(args) < 3:
            raise syntax_error('RAISERROR')
        vals = [self.eval_expr(a, scope) for a in args]
        msg, severity, state = vals[0], convert(vals[1], 'int'), convert(vals[2], 'int')
        number = 50000
        if isinstance(msg, int):
            number, msg = msg, 'Error %d' % msg
        msg = to_str(msg) or ''
        subst = iter(vals[3:])

        def fmt(m):
            if m.group(0) == '%%':
                return '%'
            v = next(subst, None)
            return '(null)' if v is None else to_str(v)
        msg = re.sub(r'%%|%[-+ 0#]*\d*(?:\.\d+)?[sdiuxXo]', fmt, msg)
        if severity <= 10:
            self.emit('info', number, msg, severity, state, scope.proc, 1)
        else:
            self.emit('error', number, msg, severity, state, scope.proc, 1)
            self.emit('done', TOK_DONEINPROC if scope.inproc else TOK_DONE, DONE_ERROR, 0, None)
        self.rowcount = 0

    # ---- procedures
    def exec_statement(self, s, scope):
        _, name, raw_args = s
        args = []
        for pname, toks in raw_args:
            if len(toks) == 1 and toks[0].u == 'DEFAULT':
                args.append((pname, Default))
            elif len(toks) == 1 and toks[0].kind in ('name', 'qname') and toks[0].u != 'NULL':
                args.append((pname, toks[0].value))
            else:
                args.append((pname, self.eval_expr(toks, scope)))
        status = self.call_proc(name, args, scope)
        if not scope.inproc:
            self.emit('ret', status)
            self.emit('done', TOK_DONEPROC, 0, CMD_EXEC, None)

    def load_proc(self, name):
        row = self.conn.execute('SELECT source FROM _tsql_procs WHERE name = ?', (name,)).fetchone()
        if row is None:
            raise TSQLError("Could not find stored procedure '%s'." % name, 2812)
        proc = _proc_cache.get(row[0])
        if proc is None:
            proc = _proc_cache[row[0]] = Proc(row[0])
        return proc

    def call_proc(self, name, args, caller):
        proc = self.load_proc(name)
        values = {}
        seen_named = False
        for i, (pname, value) in enumerate(args):
            if pname:
                seen_named = True
                key = (pname if pname.startswith('@') else '@' + pname).lower()
                if not any(p[0].lower() == key for p in proc.params):
                    raise TSQLError('%s is not a parameter for procedure %s.' % ('@' + pname.lstrip('@'), proc.name), 8145)
            else:
                if seen_named:
                    raise TSQLError('Must pass parameter number %d and subsequent parameters as '
                                    "'@name = value'. After the form '@name = value' has been used, all subsequent "
                                    "parameters must be passed in the form '@name = value'." % (i + 1), 119)
                if i >= len(proc.params):
                    raise TSQLError('Procedure or function %s has too many arguments specified.' % proc.name, 8144)
                key = proc.params[i][0].lower()
            values[key] = value
        vars = {}
        for pname, typ, has_default, default in proc.params:
            key = pname.lower()
            value = values.get(key, Default)
            if value is Default:
                if not has_default:
                    raise TSQLError("Procedure or function '%s' expects parameter '%s', which was not supplied."
                                    % (proc.name, pname), 201)
                value = self.eval_expr(default, Scope(self)) if default else None
            vars[key] = [typ, convert(value, typ, 'param')]
        scope = Scope(self, vars, inproc=True, proc=proc.name)
        saved = self.nocount
        status = 0
        try:
            self.exec_stmts(proc.body, scope)
        except Return as r:
            status = r.value
        finally:
            self.nocount = saved
            self.drop_temps(scope.temps)
        return status

    # ---- CREATE TABLE
    def do_create_table(self, name, body, scope):
        cols, pk, uniques, defaults, notnull = [], None, [], {}, set()
        seed = 1
        for part in split_top(body):
            if not part:
                raise syntax_error(')')
            if part[0].u == 'CONSTRAINT':
                part = part[2:]
            u = part[0].u
            if u in ('PRIMARY', 'UNIQUE'):
                names = [t.value for t in part if t.kind in ('name', 'qname') and t.u not in (
                    'PRIMARY', 'KEY', 'UNIQUE', 'CLUSTERED', 'NONCLUSTERED', 'ASC', 'DESC')]
                if u == 'PRIMARY':
                    pk = names
                else:
                    uniques.append(names)
                continue
            if u in ('FOREIGN', 'CHECK', 'INDEX'):
                raise TSQLError('%s in CREATE TABLE is not supported by the SQL Server stand-in.' % u, 50000)
            cname = part[0].value
            typ, i = parse_type(part, 1)
            split_type(typ)
            identity = False
            d = depths(part)
            while i < len(part):
                t = part[i]
                w = t.u
                if w == 'IDENTITY':
                    identity = True
                    i += 1
                    if i < len(part) and part[i].is_op('('):
                        nums = []
                        i += 1
                        while not part[i].is_op(')'):
                            if part[i].kind == 'num':
                                nums.append(int(part[i].value))
                            i += 1
                        seed = nums[0] if nums else 1
                        i += 1
                elif w == 'NOT' and i + 1 < len(part) and part[i + 1].u == 'NULL':
                    notnull.add(cname.lower())
                    i += 2
                elif w == 'NULL':
                    i += 1
                elif w == 'PRIMARY':
                    pk = [cname]
                    i += 2
                elif w == 'UNIQUE':
                    uniques.append([cname])
                    i += 1
                elif w in ('CLUSTERED', 'NONCLUSTERED'):
                    i += 1
                elif w == 'CONSTRAINT':
                    i += 2
                elif w == 'COLLATE':
                    i += 2
                elif w == 'DEFAULT':
                    j = i + 1
                    while j < len(part) and not (d[j] == 0 and part[j].u in (
                            'CONSTRAINT', 'NOT', 'NULL', 'PRIMARY', 'UNIQUE', 'IDENTITY', 'REFERENCES', 'CHECK', 'COLLATE')):
                        j += 1
                    if j == i + 1 and j < len(part) and part[j].u == 'NULL':
                        j += 1
                    expr = part[i + 1:j]
                    if not expr:
                        raise syntax_error('DEFAULT')
                    tr = Translator(scope, ddl=True)
                    defaults[cname.lower()] = 'tsql_store(%s, %s)' % (tr.sql(expr), sql_str(typ))
                    if tr.params:
                        raise TSQLError('Variables are not allowed in a DEFAULT.', 128)
                    i = j
                elif w in ('REFERENCES', 'CHECK', 'FOREIGN'):
                    raise TSQLError('%s in CREATE TABLE is not supported by the SQL Server stand-in.' % w, 50000)
                else:
                    raise syntax_error(t.value)
            if identity and split_type(typ)[0] not in INT_TYPES and split_type(typ)[0] not in ('decimal', 'numeric'):
                raise TSQLError("Identity column '%s' must be of data type int, bigint, smallint, tinyint, or decimal or "
                                "numeric with a scale of 0, and constrained to be nonnullable." % cname, 2749)
            cols.append(Column(cname, typ, identity))
        if not cols:
            raise syntax_error(')')
        self.create_table(name, cols, scope, pk=pk, uniques=uniques, defaults=defaults, notnull=notnull, seed=seed)

    # ---- SELECT
    def static_type(self, expr, scope):
        if not expr:
            return None
        t0 = expr[0]
        if len(expr) == 1:
            if t0.kind == 'var':
                v = scope.vars.get(t0.value.lower())
                return result_kind(v[0]) if v else None
            if t0.kind == 'sysvar':
                return ('DECIMAL', 38, 0) if t0.value.upper() == '@@IDENTITY' else \
                    ('NVARCHAR', 0, 0) if t0.value.upper() == '@@VERSION' else ('INT', 0, 0)
            if t0.kind == 'num':
                if re.fullmatch(r'\d+', t0.value):
                    return ('INT', 0, 0) if int(t0.value) < 2 ** 31 else ('DECIMAL', max(len(t0.value), 19), 0)
                if re.fullmatch(r'\d*\.\d*', t0.value):
                    whole, frac = t0.value.split('.')
                    return ('DECIMAL', max(len(whole.lstrip('0')) + len(frac), 1), len(frac))
                return ('FLOAT', 0, 0)
            if t0.kind == 'str':
                return ('NVARCHAR', 0, 0)
            return None
        whole_call = t0.kind == 'name' and expr[1].is_op('(') and expr[-1].is_op(')') and \
            [k for k, d in enumerate(depths(expr)) if d == 0 and expr[k].is_op(')')] == [len(expr) - 1]
        if not whole_call:
            return None
        u = t0.u
        if u in ('SCOPE_IDENTITY', 'IDENT_CURRENT'):
            return ('DECIMAL', 38, 0)
        if u in ('GETDATE', 'DATEADD', 'SYSDATETIME'):
            return ('DATETIME', 0, 0)
        if u in ('COUNT', 'DATEDIFF', 'YEAR', 'MONTH', 'DAY', 'LEN', 'DATEPART'):
            return ('INT', 0, 0)
        d = depths(expr)
        if u == 'CAST':
            k = [j for j, t in enumerate(expr) if t.u == 'AS' and d[j] == 1]
            if k:
                typ, _ = parse_type(expr, k[-1] + 1)
                return result_kind(typ)
        if u == 'CONVERT':
            typ, _ = parse_type(expr, 2)
            return result_kind(typ)
        return None

    def select_tables(self, toks):
        names = []
        for i, t in enumerate(toks[:-1]):
            if t.u in ('FROM', 'JOIN') and toks[i + 1].kind in ('name', 'qname', 'temp'):
                names.append(toks[i + 1].value)
        return names

    def run_select(self, toks, scope):
        """Runs a SELECT; returns (columns [(name, kind)], rows, assignment targets, INTO target)."""
        if toks[0].is_op('('):
            tr = Translator(scope)
            names, decl, rows = self.fetch(tr.sql(toks), tr.params)
            return self.columns(names, [None] * len(names), decl, rows, []), rows, [], None
        head, items, rest = analyze_select(toks)
        into = None
        if rest and rest[0].u == 'INTO':
            if len(rest) < 2 or rest[1].kind not in ('name', 'qname', 'temp'):
                raise syntax_error('INTO')
            into, rest = rest[1].value, rest[2:]
        assigns, names, statics, new = [], [], [], []
        for item in items:
            if not item:
                raise syntax_error(',')
            if len(item) >= 2 and item[0].kind == 'var' and item[1].is_op('='):
                assigns.append(item[0].value)
                expr = item[2:]
                names.append('')
                statics.append(None)
                new.append(expr)
                continue
            if len(item) >= 3 and item[1].is_op('=') and (item[0].kind in ('qname', 'str') or (
                    item[0].kind == 'name' and item[0].u not in KEYWORDS)):
                expr = item[2:]
                names.append(item[0].value)
                statics.append(self.static_type(expr, scope))
                new.append(expr + [Tok('name', 'AS', 0, 0), Tok('qname', item[0].value, 0, 0)])
                continue
            expr, alias = item_alias(item)
            star = (len(item) == 1 and item[0].is_op('*')) or (len(item) >= 3 and item[-1].is_op('*') and item[-2].is_op('.'))
            names.append('*' if star else (alias or ''))
            statics.append(None if star else self.static_type(expr, scope))
            new.append(item)
        if assigns and len(assigns) != len(items):
            raise TSQLError('A SELECT statement that assigns a value to a variable must not be combined with '
                            'data-retrieval operations.', 141)
        stmt = list(head)
        for k, part in enumerate(new):
            if k:
                stmt.append(Tok('op', ',', 0, 0))
            stmt += part
        stmt += rest
        tr = Translator(scope)
        dbnames, decl, rows = self.fetch(tr.sql(stmt), tr.params)
        if '*' in names or len(names) != len(dbnames):
            names, statics = dbnames, [None] * len(dbnames)
        cols = self.columns(names, statics, decl, rows, self.select_tables(stmt))
        return cols, rows, assigns, into

    def columns(self, names, statics, decl, rows, tables):
        cols = []
        for i, name in enumerate(names):
            kind = statics[i] or decl[i]
            vals = [r[i] for r in rows]
            if kind is None and all(v is None for v in vals):
                for t in tables:
                    info = self.table(t, required=False)
                    if info:
                        c = next((c for c in info.cols if c.name.lower() == name.lower()), None)
                        if c:
                            kind = result_kind(c.type)
                            break
            if kind is None:
                kind = kind_from_values(vals)
            cols.append((name, coerce_column(kind, vals)))
        for i, (name, kind) in enumerate(cols):
            for r in rows:
                r[i] = out_value(kind[0], r[i])
        return cols

    def do_select(self, toks, scope):
        cols, rows, assigns, into = self.run_select(toks, scope)
        if assigns:
            if rows:
                for name, value in zip(assigns, rows[-1]):
                    var = scope.vars.get(name.lower())
                    if var is None:
                        raise TSQLError('Must declare the scalar variable "%s".' % name, 137)
                    var[1] = convert(plain(value), var[0], 'set')
            self.rowcount = len(rows)
            return
        if into:
            seen = set()
            for name, _ in cols:
                if not name or name.lower() in seen:
                    raise TSQLError('An object or column name is missing or empty. For SELECT INTO statements, verify '
                                    'each column has a name.' if not name else
                                    "Column names in each table must be unique. Column name '%s' in table '%s' is "
                                    "specified more than once." % (name, into), 1038 if not name else 2705)
                seen.add(name.lower())
            self.create_table(into, [Column(n, kind_to_type(*k)) for n, k in cols], scope)
            info = self.table(into)
            self.insert_rows(info, info.cols, rows)
            self.rowcount = len(rows)
            self.done(scope, CMD_INSERT, len(rows))
            return
        self.emit('result', cols, rows)
        self.rowcount = len(rows)
        self.done(scope, CMD_SELECT, len(rows))

    # ---- INSERT / UPDATE / DELETE
    def insert_rows(self, info, cols, rows):
        if not rows:
            return 0
        sql = 'INSERT INTO %s (%s) VALUES (%s)' % (qident(info.name), ', '.join(qident(c.name) for c in cols),
                                                   ', '.join('?' * len(cols)))
        data = [[convert(plain(v), c.type, 'store') for v, c in zip(r, cols)] for r in rows]
        self.pending = None
        self.conn.execute('SAVEPOINT insert_rows')
        try:
            self.conn.executemany(sql, data)
        except sqlite3.Error as e:
            self.conn.execute('ROLLBACK TO insert_rows')
            raise self.pending or map_sqlite_error(e)
        finally:
            self.conn.execute('RELEASE insert_rows')
        return len(rows)

    def do_insert(self, toks, scope):
        i = 1
        if i < len(toks) and toks[i].u == 'INTO':
            i += 1
        if i >= len(toks) or toks[i].kind not in ('name', 'qname', 'temp'):
            raise syntax_error(toks[i].value if i < len(toks) else 'INSERT')
        info = self.table(toks[i].value)
        i += 1
        if i < len(toks) and toks[i].is_op('('):
            j = i + 1
            names = []
            while j < len(toks) and not toks[j].is_op(')'):
                if not toks[j].is_op(','):
                    names.append(toks[j].value)
                j += 1
            cols = [info.col(n) for n in names]
            explicit = True
            i = j + 1
        else:
            cols = [c for c in info.cols if not c.identity]
            explicit = False
        for c in cols:
            if c.identity:
                raise TSQLError("Cannot insert explicit value for identity column in table '%s' when IDENTITY_INSERT "
                                "is set to OFF." % info.name, 544)
        rest = toks[i:]
        if not rest:
            raise syntax_error('end of batch')
        if rest[0].u == 'VALUES':
            tr = Translator(scope)
            groups = []
            for part in split_nodes(build_tree(rest[1:])):
                if len(part) != 1 or not isinstance(part[0], Group):
                    raise syntax_error(',')
                vals = split_nodes(part[0].items)
                if len(vals) != len(cols):
                    if not explicit:
                        raise TSQLError('Column name or number of supplied values does not match table definition.', 213)
                    raise TSQLError(('There are more columns in the INSERT statement than values specified in the VALUES clause. '
                                     if len(vals) < len(cols) else
                                     'There are fewer columns in the INSERT statement than values specified in the VALUES clause. ')
                                    + 'The number of values in the VALUES clause must match the number of columns '
                                    'specified in the INSERT statement.', 109 if len(vals) < len(cols) else 110)
                groups.append('(%s)' % ', '.join('tsql_store(%s, %s)' % (tr.level(v), sql_str(c.type))
                                                 for v, c in zip(vals, cols)))
            sql = 'INSERT INTO %s (%s) VALUES %s' % (qident(info.name), ', '.join(qident(c.name) for c in cols),
                                                     ', '.join(groups))
            cur = self.run_sql(sql, tr.params)
            count = cur.rowcount
        elif rest[0].u == 'SELECT' or rest[0].is_op('('):
            rcols, rows, _, _ = self.run_select(rest, scope)
            if len(rcols) != len(cols):
                raise TSQLError('The select list for the INSERT statement contains %s items than the insert list. The '
                                'number of SELECT values must match the number of INSERT columns.'
                                % ('fewer' if len(rcols) < len(cols) else 'more'), 120 if len(rcols) < len(cols) else 121)
            count = self.insert_rows(info, cols, rows)
        elif rest[0].u == 'DEFAULT':
            count = self.run_sql('INSERT INTO %s DEFAULT VALUES' % qident(info.name)).rowcount
        else:
            raise syntax_error(rest[0].value)
        if info.identity and count > 0:
            last = self.conn.execute('SELECT last_insert_rowid()').fetchone()[0]
            scope.identity = self.identity = last
        self.rowcount = count
        self.done(scope, CMD_INSERT, count)

    def split_dml(self, toks, start):
        """Positions of the depth-0 FROM and WHERE after index start."""
        d = depths(toks)
        frm = where = None
        for k in range(start, len(toks)):
            if d[k] == 0 and toks[k].u == 'FROM' and frm is None and where is None:
                frm = k
            elif d[k] == 0 and toks[k].u == 'WHERE' and where is None:
                where = k
        return frm, where

    def from_target(self, target, from_toks):
        """For UPDATE/DELETE ... FROM: the real table and the reference to it inside FROM."""
        d = depths(from_toks)
        expect = True
        for k, t in enumerate(from_toks):
            if d[k] != 0:
                continue
            if expect and t.kind in ('name', 'qname', 'temp') and t.u not in KEYWORDS:
                table = t.value
                alias = None
                j = k + 1
                if j < len(from_toks) and from_toks[j].u == 'AS':
                    j += 1
                if j < len(from_toks) and from_toks[j].kind in ('name', 'qname') and from_toks[j].u not in KEYWORDS:
                    alias = from_toks[j].value
                if (alias or table).lower() == target.lower():
                    return table, qident(alias or table)
                expect = False
            elif t.u == 'JOIN' or t.is_op(','):
                expect = True
        raise TSQLError('The object name \'%s\' is not found in the FROM clause.' % target, 4104)

    def do_update(self, toks, scope):
        if len(toks) < 4 or toks[1].kind not in ('name', 'qname', 'temp') or toks[2].u != 'SET':
            raise syntax_error(toks[1].value if len(toks) > 1 else 'UPDATE')
        target = toks[1].value
        frm, where = self.split_dml(toks, 3)
        end_set = frm if frm is not None else where if where is not None else len(toks)
        from_toks = toks[frm + 1:where if where is not None else len(toks)] if frm is not None else None
        where_toks = toks[where + 1:] if where is not None else None
        real, ref = self.from_target(target, from_toks) if from_toks else (target, None)
        info = self.table(real)
        tr = Translator(scope)
        sets = []
        for part in split_top(toks[3:end_set]):
            if len(part) >= 4 and part[1].is_op('.') and part[3].is_op('='):
                part = part[2:]
            if len(part) < 3 or not part[1].is_op('=') or part[0].kind not in ('name', 'qname'):
                raise syntax_error(part[0].value if part else 'SET')
            c = info.col(part[0].value)
            if c.identity:
                raise TSQLError("Cannot update identity column '%s'." % c.name, 8102)
            sets.append((c, part[2:]))
        if from_toks is None:
            sql = 'UPDATE %s SET %s' % (qident(info.name), ', '.join(
                '%s = tsql_store(%s, %s)' % (qident(c.name), tr.sql(e), sql_str(c.type)) for c, e in sets))
            if where_toks:
                sql += ' WHERE ' + tr.sql(where_toks)
        else:
            def sub(select):
                return 'SELECT %s FROM %s WHERE (%s)' % (select, tr.sql(from_toks),
                                                         tr.sql(where_toks) if where_toks else '1')
            sql = 'UPDATE %s AS __u SET %s WHERE __u.rowid IN (%s)' % (qident(info.name), ', '.join(
                '%s = (%s AND %s.rowid = __u.rowid)' % (qident(c.name), sub('tsql_store(%s, %s)' % (tr.sql(e), sql_str(c.type))), ref)
                for c, e in sets), sub('%s.rowid' % ref))
        count = self.run_sql(sql, tr.params).rowcount
        self.rowcount = count
        self.done(scope, CMD_UPDATE, count)

    def do_delete(self, toks, scope):
        i = 1
        if i < len(toks) and toks[i].u == 'FROM':
            i += 1
        if i >= len(toks) or toks[i].kind not in ('name', 'qname', 'temp'):
            raise syntax_error(toks[i].value if i < len(toks) else 'DELETE')
        target = toks[i].value
        frm, where = self.split_dml(toks, i + 1)
        from_toks = toks[frm + 1:where if where is not None else len(toks)] if frm is not None else None
        where_toks = toks[where + 1:] if where is not None else None
        real, ref = self.from_target(target, from_toks) if from_toks else (target, None)
        info = self.table(real)
        tr = Translator(scope)
        if from_toks is None:
            sql = 'DELETE FROM %s' % qident(info.name)
            if where_toks:
                sql += ' WHERE ' + tr.sql(where_toks)
        else:
            sql = 'DELETE FROM %s WHERE rowid IN (SELECT %s.rowid FROM %s WHERE (%s))' % (
                qident(info.name), ref, tr.sql(from_toks), tr.sql(where_toks) if where_toks else '1')
        count = self.run_sql(sql, tr.params).rowcount
        self.rowcount = count
        self.done(scope, CMD_DELETE, count)


class _DefaultMarker:
    pass


Default = _DefaultMarker()


def plain(v):
    return v.v if isinstance(v, Typed) else v


def kind_from_values(vals):
    kinds = set()
    for v in vals:
        if v is None:
            continue
        if isinstance(v, (bool, int)):
            kinds.add('int')
        elif isinstance(v, float):
            kinds.add('float')
        elif isinstance(v, decimal.Decimal):
            kinds.add('dec')
        elif isinstance(v, bytes):
            kinds.add('bytes')
        elif isinstance(v, datetime.datetime) or CANON_DT.match(v):
            kinds.add('dt')
        else:
            kinds.add('str')
    if not kinds:
        return ('NVARCHAR', 0, 0)
    if kinds == {'int'}:
        return ('INT', 0, 0)
    if kinds <= {'int', 'float', 'dec'}:
        if 'float' in kinds:
            return ('FLOAT', 0, 0)
        scale = max(-v.as_tuple().exponent for v in vals if isinstance(v, decimal.Decimal))
        return ('DECIMAL', 38, max(scale, 0))
    if kinds == {'dt'}:
        return ('DATETIME', 0, 0)
    if kinds == {'bytes'}:
        return ('VARBINARY', 0, 0)
    return ('NVARCHAR', 0, 0)


def coerce_column(kind, vals):
    """Checks that every value fits the column kind; widens INT to BIGINT, raises DECIMAL
    precision, and falls back to NVARCHAR when a value cannot be read as the kind."""
    k, p, s = kind
    try:
        for v in vals:
            if v is None:
                continue
            if k == 'INT' and not -2 ** 31 <= int(v if not isinstance(v, str) else v.strip()) < 2 ** 31:
                k = 'BIGINT'
            elif k in ('BIGINT', 'BIT'):
                int(float(v)) if not isinstance(v, str) else int(v.strip())
            elif k in ('DECIMAL', 'MONEY'):
                d = decimal.Decimal(repr(v) if isinstance(v, float) else str(v))
                if k == 'DECIMAL':
                    digits = len(str(abs(int(d))).lstrip('0'))
                    if digits > p - s:
                        p = min(38, digits + s)
            elif k in ('FLOAT', 'REAL'):
                float(v)
            elif k in ('DATETIME', 'DATE'):
                if parse_dt(v, quiet=True) is None:
                    raise ValueError(v)
            elif k == 'NVARCHAR' and isinstance(v, str) and len(v) > 4000:
                k = 'NVARCHARMAX'
    except (ValueError, TypeError, decimal.InvalidOperation):
        k, p, s = 'NVARCHAR', 0, 0
        if any(isinstance(v, str) and len(v) > 4000 for v in vals):
            k = 'NVARCHARMAX'
    return (k, p, s)


def out_value(kind, v):
    if v is None:
        return None
    if kind in ('INT', 'BIGINT', 'BIT'):
        return int(v.strip()) if isinstance(v, str) else int(v)
    if kind in ('DECIMAL', 'MONEY'):
        return decimal.Decimal(repr(v) if isinstance(v, float) else str(v))
    if kind in ('FLOAT', 'REAL'):
        return float(v)
    if kind in ('DATETIME', 'DATE'):
        return parse_dt(v)
    if kind == 'VARBINARY':
        return v if isinstance(v, bytes) else str(v).encode('utf-8')
    return to_str(v) if not isinstance(v, str) else v


# ---------------------------------------------------------------- database file

def prepare_database(path, schema_dir):
    """Opens the file; a new (missing or empty) file first gets the schema scripts, batch by
    batch, through the same path as client batches. Raises RuntimeError on a failing batch."""
    new = not os.path.exists(path) or os.path.getsize(path) == 0
    conn = sqlite3.connect(path)
    conn.execute('PRAGMA journal_mode=WAL')
    for ddl in CATALOG_DDL:
        conn.execute(ddl)
    conn.commit()
    conn.close()
    if not new:
        return
    session = Session(path)
    try:
        for script in sorted(glob.glob(os.path.join(schema_dir, '*.sql'))):
            with open(script, encoding='utf-8-sig') as f:
                text = f.read()
            for n, batch in enumerate(split_batches(text), 1):
                events = session.run_batch(batch)
                errors = [e for e in events if e[0] == 'error' and e[3] > 10]
                if errors:
                    raise RuntimeError('%s, batch %d: %s' % (os.path.basename(script), n, errors[0][2]))
    except Exception:
        session.close()
        for suffix in ('', '-wal', '-shm'):
            try:
                os.remove(path + suffix)
            except OSError:
                pass
        raise
    session.close()
