# Stands in for SQL Server (for this project's tests and local runs): reads the T-SQL subset the
# program and its schema use, splits it into statements and rewrites expressions for SQLite.
import re


class TSQLError(Exception):
    def __init__(self, message, number=50000, severity=16, state=1):
        super().__init__(message)
        self.message, self.number, self.severity, self.state = message, number, severity, state


def syntax_error(near):
    return TSQLError("Incorrect syntax near '%s'." % near, 102)


# ---------------------------------------------------------------- lexer

class Tok:
    __slots__ = ('kind', 'value', 'pos', 'end')

    def __init__(self, kind, value, pos, end):
        self.kind, self.value, self.pos, self.end = kind, value, pos, end

    @property
    def u(self):
        return self.value.upper() if self.kind == 'name' else None

    def is_op(self, *ops):
        return self.kind == 'op' and self.value in ops

    def __repr__(self):
        return '%s:%s' % (self.kind, self.value)


_LEX = re.compile(r"""
 (?P<ws>\s+)
|(?P<lc>--[^\n]*)
|(?P<bc>/\*)
|(?P<str>[Nn]?'(?:[^']|'')*')
|(?P<qb>\[(?:[^\]]|\]\])*\])
|(?P<qd>"(?:[^"]|"")*")
|(?P<sysvar>@@[A-Za-z_0-9]+)
|(?P<var>@[A-Za-z_0-9@\#$]+)
|(?P<temp>\#\#?[A-Za-z_0-9@\#$]+)
|(?P<num>(?:\d+\.?\d*|\.\d+)(?:[eE][+-]?\d+)?)
|(?P<name>[^\W\d][\w@\#$]*)
|(?P<op><=|>=|<>|!=|!<|!>|[-+*/%=<>(),.;&|^~!])
""", re.X)

HINTS = {'NOLOCK', 'READUNCOMMITTED', 'ROWLOCK', 'UPDLOCK', 'HOLDLOCK', 'READPAST', 'TABLOCK',
         'TABLOCKX', 'NOWAIT', 'XLOCK', 'PAGLOCK', 'READCOMMITTED', 'SERIALIZABLE', 'REPEATABLEREAD'}


def tokenize(text):
    toks = []
    pos, n = 0, len(text)
    while pos < n:
        m = _LEX.match(text, pos)
        if not m:
            if text[pos] == "'" or text[pos:pos + 2].upper() == "N'":
                raise TSQLError("Unclosed quotation mark after the character string '%s'." % text[pos + 1:], 105)
            raise syntax_error(text[pos])
        kind = m.lastgroup
        if kind == 'bc':
            depth, p = 1, m.end()
            while depth and p < n:
                if text.startswith('/*', p):
                    depth, p = depth + 1, p + 2
                elif text.startswith('*/', p):
                    depth, p = depth - 1, p + 2
                else:
                    p += 1
            if depth:
                raise TSQLError("Missing end comment mark '*/'.", 113)
            pos = p
            continue
        s = m.group()
        if kind == 'str':
            toks.append(Tok('str', s[s.index("'") + 1:-1].replace("''", "'"), pos, m.end()))
        elif kind == 'qb':
            toks.append(Tok('qname', s[1:-1].replace(']]', ']'), pos, m.end()))
        elif kind == 'qd':
            toks.append(Tok('qname', s[1:-1].replace('""', '"'), pos, m.end()))
        elif kind not in ('ws', 'lc'):
            toks.append(Tok(kind, s, pos, m.end()))
        pos = m.end()
    return clean(toks)


def clean(toks):
    """Drops dbo. prefixes and table hints: WITH(NOLOCK), (nolock)."""
    out = []
    i, n = 0, len(toks)
    while i < n:
        t = toks[i]
        if (t.kind in ('name', 'qname') and t.value.lower() == 'dbo' and i + 1 < n and toks[i + 1].is_op('.')
                and not (out and out[-1].is_op('.'))):
            i += 2
            continue
        j = i + 1 if (t.u == 'WITH' and i + 1 < n and toks[i + 1].is_op('(')) else i
        if toks[j].is_op('('):
            k = j + 1
            while k < n and (toks[k].u in HINTS or toks[k].is_op(',')):
                k += 1
            if k > j + 1 and k < n and toks[k].is_op(')'):
                i = k + 1
                continue
        out.append(t)
        i += 1
    return out


def split_batches(script):
    """Splits a script into batches at lines holding only GO."""
    batches, cur = [], []
    for line in script.splitlines():
        if re.fullmatch(r'\s*go\s*(\d+\s*)?(--.*)?', line, re.I):
            batches.append('\n'.join(cur))
            cur = []
        else:
            cur.append(line)
    batches.append('\n'.join(cur))
    return [b for b in batches if b.strip()]


# ---------------------------------------------------------------- statement parser

STARTERS = {'SELECT', 'INSERT', 'UPDATE', 'DELETE', 'SET', 'DECLARE', 'BEGIN', 'END', 'ELSE', 'IF',
            'RETURN', 'EXEC', 'EXECUTE', 'COMMIT', 'ROLLBACK', 'RAISERROR', 'CREATE', 'PRINT', 'WHILE',
            'DROP', 'TRUNCATE', 'ALTER', 'GOTO', 'BREAK', 'CONTINUE', 'THROW', 'SAVE', 'USE'}


def depths(toks):
    """Nesting depth of each token: parentheses and CASE...END both count; a closing ')' has the
    outer depth, a closing END the inner one, so it never reads as the end of a block."""
    out, d, cases = [], 0, []
    for t in toks:
        if t.u == 'END' and cases and cases[-1] == d - 1:
            out.append(d)
            cases.pop()
            d -= 1
            continue
        if t.is_op(')'):
            d -= 1
            out.append(d)
            continue
        out.append(d)
        if t.is_op('('):
            d += 1
        elif t.u == 'CASE':
            cases.append(d)
            d += 1
    return out


def split_top(toks, sep=','):
    """Splits a token list at depth-0 commas."""
    parts, cur = [], []
    for t, d in zip(toks, depths(toks)):
        if d == 0 and t.is_op(sep):
            parts.append(cur)
            cur = []
        else:
            cur.append(t)
    parts.append(cur)
    return parts


def parse_type(toks, i):
    """Reads a type name with optional (n[,m]|max) at toks[i]; returns (type string, next index)."""
    if i >= len(toks) or toks[i].kind not in ('name', 'qname'):
        raise syntax_error(toks[i].value if i < len(toks) else '')
    name = toks[i].value.lower()
    i += 1
    if i < len(toks) and toks[i].is_op('('):
        j = i + 1
        args = []
        while j < len(toks) and not toks[j].is_op(')'):
            if not toks[j].is_op(','):
                args.append(toks[j].value.lower())
            j += 1
        return '%s(%s)' % (name, ','.join(args)), j + 1
    return name, i


class Parser:
    def __init__(self, toks, text):
        self.toks, self.text, self.i = toks, text, 0
        self.d = depths(toks)

    def peek(self, k=0):
        j = self.i + k
        return self.toks[j] if j < len(self.toks) else None

    def peek_u(self, k=0):
        t = self.peek(k)
        return t.u if t is not None else None

    def next(self):
        t = self.peek()
        if t is None:
            raise syntax_error('end of batch')
        self.i += 1
        return t

    def expect(self, word):
        t = self.next()
        if t.u != word and not t.is_op(word):
            raise syntax_error(t.value)
        return t

    def parse_all(self):
        stmts = []
        while self.peek() is not None:
            s = self.statement()
            if s is not None:
                stmts.append(s)
        return stmts

    def statement(self):
        t = self.peek()
        if t.is_op(';'):
            self.i += 1
            return None
        u = t.u
        if u == 'IF':
            self.i += 1
            cond = self.until_starter()
            if not cond:
                raise syntax_error('IF')
            then = self.required_statement()
            other = None
            while self.peek() is not None and self.peek().is_op(';'):
                self.i += 1
            if self.peek_u() == 'ELSE':
                self.i += 1
                other = self.required_statement()
            return ('if', cond, then, other)
        if u == 'BEGIN':
            if self.peek_u(1) in ('TRAN', 'TRANSACTION'):
                self.i += 2
                self.skip_tran_name()
                return ('begin_tran',)
            self.i += 1
            body = []
            while True:
                nt = self.peek()
                if nt is None:
                    raise syntax_error('end of batch')
                if nt.u == 'END':
                    self.i += 1
                    return ('block', body)
                s = self.statement()
                if s is not None:
                    body.append(s)
        if u in ('COMMIT', 'ROLLBACK'):
            self.i += 1
            if self.peek_u() in ('TRAN', 'TRANSACTION', 'WORK'):
                self.i += 1
            self.skip_tran_name()
            return ('commit',) if u == 'COMMIT' else ('rollback',)
        if u == 'DECLARE':
            self.i += 1
            return ('declare', self.declarations())
        if u == 'SET':
            self.i += 1
            nt = self.next()
            if nt.kind == 'var':
                op = self.next()
                if op.is_op('+', '-', '*', '/') and self.peek() is not None and self.peek().is_op('='):
                    self.i += 1
                    expr = self.until_starter()
                    return ('set_var', nt.value, [nt, op, Tok('op', '(', 0, 0)] + expr + [Tok('op', ')', 0, 0)])
                if not op.is_op('='):
                    raise syntax_error(op.value)
                return ('set_var', nt.value, self.until_starter())
            if nt.kind != 'name':
                raise syntax_error(nt.value)
            rest = self.until_starter()
            val = rest[-1].u if rest else None
            return ('set_option', nt.u, val)
        if u == 'RETURN':
            self.i += 1
            nt = self.peek()
            if nt is None or nt.u in STARTERS or nt.is_op(';'):
                return ('return', None)
            return ('return', self.until_starter())
        if u in ('EXEC', 'EXECUTE'):
            self.i += 1
            return self.exec_call()
        if u == 'RAISERROR':
            self.i += 1
            if not self.peek() or not self.peek().is_op('('):
                raise syntax_error('RAISERROR')
            args = self.until_starter()
            close = [k for k, t in enumerate(args) if t.is_op(')') and depths(args)[k] == 0]
            return ('raiserror', split_top(args[1:close[0]]) if close else [])
        if u == 'CREATE':
            return self.create()
        if u in ('SELECT', 'INSERT', 'UPDATE', 'DELETE'):
            return (u.lower(), self.generic(u))
        if t.is_op('('):
            return ('select', self.generic('SELECT'))
        if u in STARTERS and u not in ('END', 'ELSE'):
            raise TSQLError('%s is not supported by the SQL Server stand-in.' % u, 50000)
        raise syntax_error(t.value)

    def required_statement(self):
        while self.peek() is not None and self.peek().is_op(';'):
            self.i += 1
        if self.peek() is None:
            raise syntax_error('end of batch')
        if self.peek_u() in ('END', 'ELSE'):
            raise syntax_error(self.peek().value)
        return self.statement()

    def skip_tran_name(self):
        t = self.peek()
        if t is not None and (t.kind in ('qname', 'var') or (t.kind == 'name' and t.u not in STARTERS)):
            self.i += 1

    def until_starter(self):
        """Tokens up to the next depth-0 statement keyword, ';' or the end."""
        start = self.i
        while self.i < len(self.toks):
            t = self.toks[self.i]
            if self.d[self.i] == 0 and (t.is_op(';') or t.u in STARTERS):
                break
            self.i += 1
        return self.toks[start:self.i]

    def generic(self, kind):
        start = self.i
        self.i += 1
        seen_set = seen_body = False
        while self.i < len(self.toks):
            t = self.toks[self.i]
            if self.d[self.i] == 0:
                if t.is_op(';'):
                    break
                u = t.u
                prev = self.toks[self.i - 1]
                if u == 'SELECT' and (prev.u in ('UNION', 'ALL', 'EXCEPT', 'INTERSECT')
                                      or (kind == 'INSERT' and not seen_body)):
                    seen_body = True
                elif u == 'VALUES' and kind == 'INSERT':
                    seen_body = True
                elif u == 'SET' and kind == 'UPDATE' and not seen_set:
                    seen_set = True
                elif u in STARTERS:
                    break
            self.i += 1
        return self.toks[start:self.i]

    def declarations(self):
        decls = []
        while True:
            v = self.next()
            if v.kind != 'var':
                raise syntax_error(v.value)
            if self.peek_u() == 'AS':
                self.i += 1
            if self.peek_u() == 'TABLE':
                raise TSQLError('Table variables are not supported by the SQL Server stand-in.', 50000)
            typ, self.i = parse_type(self.toks, self.i)
            init = None
            if self.peek() is not None and self.peek().is_op('='):
                self.i += 1
                start = self.i
                while self.i < len(self.toks):
                    t = self.toks[self.i]
                    if self.d[self.i] == 0 and (t.is_op(',', ';') or t.u in STARTERS):
                        break
                    self.i += 1
                init = self.toks[start:self.i]
            decls.append((v.value, typ, init))
            if self.peek() is not None and self.peek().is_op(','):
                self.i += 1
                continue
            return decls

    def exec_call(self):
        t = self.next()
        if t.is_op('('):
            raise TSQLError('EXEC of a string is not supported by the SQL Server stand-in.', 50000)
        if t.kind not in ('name', 'qname'):
            raise syntax_error(t.value)
        name = t.value
        while self.peek() is not None and self.peek().is_op('.'):
            self.i += 1
            name = self.next().value
        args = self.until_starter()
        out = []
        if args:
            for part in split_top(args):
                if not part:
                    raise syntax_error(',')
                if part[-1].u in ('OUTPUT', 'OUT'):
                    raise TSQLError('OUTPUT parameters are not supported by the SQL Server stand-in.', 50000)
                if len(part) >= 2 and part[0].kind == 'var' and part[1].is_op('='):
                    out.append((part[0].value, part[2:]))
                else:
                    out.append((None, part))
        return ('exec', name, out)

    def create(self):
        start_tok = self.next()
        what = self.next()
        if what.u == 'TABLE':
            t = self.next()
            if t.kind not in ('name', 'qname', 'temp'):
                raise syntax_error(t.value)
            if not self.peek() or not self.peek().is_op('('):
                raise syntax_error(t.value)
            body = self.until_starter()
            if not body or not body[-1].is_op(')'):
                raise syntax_error(body[-1].value if body else t.value)
            return ('create_table', t.value, body[1:-1])
        if what.u in ('PROC', 'PROCEDURE'):
            name_tok = self.next()
            if name_tok.kind not in ('name', 'qname'):
                raise syntax_error(name_tok.value)
            source = self.text[start_tok.pos:]
            self.i = len(self.toks)
            return ('create_proc', name_tok.value, source)
        raise TSQLError("CREATE %s is not supported by the SQL Server stand-in." % what.value, 50000)


def parse_batch(text):
    toks = tokenize(text)
    return Parser(toks, text).parse_all()


def parse_proc(source):
    """Parses the text of CREATE PROCEDURE; returns (name, params, body statements)."""
    toks = tokenize(source)
    p = Parser(toks, source)
    p.i = 2
    name = p.next().value
    params = []
    paren = p.peek() is not None and p.peek().is_op('(')
    if paren:
        p.i += 1
    while p.peek() is not None and p.peek().kind == 'var':
        v = p.next().value
        if p.peek_u() == 'AS':
            p.i += 1
        typ, p.i = parse_type(p.toks, p.i)
        default, has_default = None, False
        if p.peek() is not None and p.peek().is_op('='):
            p.i += 1
            has_default = True
            start = p.i
            while p.peek() is not None and not p.peek().is_op(',', ')') and p.peek_u() not in ('AS', 'OUTPUT', 'OUT'):
                p.i += 1
            default = p.toks[start:p.i]
        if p.peek_u() in ('OUTPUT', 'OUT'):
            raise TSQLError('OUTPUT parameters are not supported by the SQL Server stand-in.', 50000)
        params.append((v, typ, has_default, default))
        if p.peek() is not None and p.peek().is_op(','):
            p.i += 1
    if paren:
        p.expect(')')
    p.expect('AS')
    body = p.parse_all()
    return name, params, body


# ---------------------------------------------------------------- expression translation

# Words passed to SQLite as keywords; any other bare word is a name and gets [brackets].
KEYWORDS = {'SELECT', 'FROM', 'WHERE', 'AND', 'OR', 'NOT', 'IN', 'IS', 'NULL', 'LIKE', 'BETWEEN',
            'AS', 'ON', 'JOIN', 'INNER', 'LEFT', 'RIGHT', 'OUTER', 'FULL', 'CROSS', 'GROUP', 'BY',
            'ORDER', 'HAVING', 'UNION', 'ALL', 'DISTINCT', 'CASE', 'WHEN', 'THEN', 'ELSE', 'END',
            'EXISTS', 'INTO', 'VALUES', 'SET', 'ASC', 'DESC', 'ESCAPE', 'INSERT', 'UPDATE', 'DELETE',
            'DEFAULT', 'ANY', 'SOME', 'EXCEPT', 'INTERSECT', 'OVER', 'PARTITION', 'TOP', 'PERCENT',
            'TIES', 'WITH'}
NOT_FUNCS = KEYWORDS - {'LEFT', 'RIGHT'}
DATEPARTS = {'YEAR': 'year', 'YY': 'year', 'YYYY': 'year', 'QUARTER': 'quarter', 'QQ': 'quarter',
             'Q': 'quarter', 'MONTH': 'month', 'MM': 'month', 'M': 'month', 'DAYOFYEAR': 'dayofyear',
             'DY': 'dayofyear', 'Y': 'dayofyear', 'DAY': 'day', 'DD': 'day', 'D': 'day',
             'WEEK': 'week', 'WK': 'week', 'WW': 'week', 'WEEKDAY': 'weekday', 'DW': 'weekday',
             'HOUR': 'hour', 'HH': 'hour', 'MINUTE': 'minute', 'MI': 'minute', 'N': 'minute',
             'SECOND': 'second', 'SS': 'second', 'S': 'second', 'MILLISECOND': 'millisecond',
             'MS': 'millisecond'}
RENAMED = {'ISNULL': 'IFNULL', 'LEFT': 'tsql_left', 'RIGHT': 'tsql_right', 'LEN': 'tsql_len',
           'YEAR': 'tsql_year', 'MONTH': 'tsql_month', 'DAY': 'tsql_day', 'SUBSTRING': 'substr',
           'GETDATE': 'tsql_getdate', 'SYSDATETIME': 'tsql_getdate', 'CHARINDEX': 'tsql_charindex'}


class Group:
    __slots__ = ('kind', 'items')

    def __init__(self, kind):
        self.kind, self.items = kind, []


class Raw:
    __slots__ = ('sql',)

    def __init__(self, sql):
        self.sql = sql


def build_tree(toks):
    root = Group('root')
    stack = [root]
    for t in toks:
        if t.is_op('('):
            g = Group('paren')
            stack[-1].items.append(g)
            stack.append(g)
        elif t.is_op(')'):
            if stack[-1].kind != 'paren':
                raise syntax_error(')')
            stack.pop()
        elif t.u == 'CASE':
            g = Group('case')
            stack[-1].items.append(g)
            stack.append(g)
        elif t.u == 'END' and stack[-1].kind == 'case':
            stack.pop()
        else:
            stack[-1].items.append(t)
    if len(stack) != 1:
        raise syntax_error('end of batch' if stack[-1].kind == 'paren' else 'CASE')
    return root.items


def split_nodes(nodes):
    parts, cur = [], []
    for n in nodes:
        if isinstance(n, Tok) and n.is_op(','):
            parts.append(cur)
            cur = []
        else:
            cur.append(n)
    parts.append(cur)
    return parts


def qident(name):
    return '[' + name.replace(']', ']]') + ']'


def sql_str(s):
    return "'" + s.replace("'", "''") + "'"


def type_of_nodes(nodes):
    """The text of a type written as nodes: varchar, varchar(10), decimal(18,2)."""
    if not nodes or not isinstance(nodes[0], Tok):
        raise syntax_error('type')
    name = nodes[0].value.lower()
    if len(nodes) > 1 and isinstance(nodes[1], Group):
        return '%s(%s)' % (name, ','.join(t.value.lower() for t in nodes[1].items if isinstance(t, Tok) and not t.is_op(',')))
    return name


class Translator:
    """Rewrites T-SQL tokens into SQLite SQL. env supplies variable values, identity values and
    IDENT_CURRENT; values are bound as parameters collected in self.params."""

    def __init__(self, env, ddl=False):
        self.env, self.ddl = env, ddl
        self.params = {}

    def bind(self, value):
        key = 'p%d' % len(self.params)
        self.params[key] = value
        return ':' + key

    def sql(self, toks):
        return self.level(build_tree(toks))

    # one nesting level: TOP becomes LIMIT, then operands, operators and '+' chains
    def level(self, nodes):
        nodes = self.move_top(nodes)
        atoms = []
        i, n = 0, len(nodes)
        while i < n:
            node = nodes[i]
            if isinstance(node, Raw):
                atoms.append(('other', node.sql))
            elif isinstance(node, Group):
                if node.kind == 'case':
                    atoms.append(('operand', 'CASE ' + self.level(node.items) + ' END'))
                else:
                    atoms.append(('operand', '(' + self.level(node.items) + ')'))
            elif node.kind == 'name':
                u = node.u
                nxt = nodes[i + 1] if i + 1 < n else None
                if isinstance(nxt, Group) and nxt.kind == 'paren' and u not in NOT_FUNCS:
                    atoms.append(('operand', self.func(node, nxt)))
                    i += 2
                    continue
                if u == 'NULL':
                    atoms.append(('operand', 'NULL'))
                elif u == 'CURRENT_TIMESTAMP':
                    atoms.append(('operand', 'tsql_getdate()'))
                elif u in KEYWORDS:
                    atoms.append(('kw', u))
                else:
                    text, i = self.qualified(nodes, i)
                    atoms.append(('operand', text))
                    continue
            elif node.kind in ('qname', 'temp'):
                text, i = self.qualified(nodes, i)
                atoms.append(('operand', text))
                continue
            elif node.kind == 'str':
                atoms.append(('operand', sql_str(node.value) + ('' if self.ddl else ' COLLATE NOCASE')))
            elif node.kind == 'num':
                atoms.append(('operand', node.value))
            elif node.kind == 'var':
                atoms.append(('operand', self.bind(self.env.var_value(node.value)) + ' COLLATE NOCASE'))
            elif node.kind == 'sysvar':
                atoms.append(('operand', self.bind(self.env.sysvar(node.value))))
            elif node.value in ('+', '-', '/', '%') or (node.value == '*' and atoms and atoms[-1][0] == 'operand'):
                atoms.append(('arith', node.value))
            elif node.value == '*':
                atoms.append(('operand', '*'))
            else:
                atoms.append(('other', node.value))
            i += 1
        return self.chains(atoms)

    def qualified(self, nodes, i):
        parts = []
        while True:
            node = nodes[i]
            if isinstance(node, Tok) and node.is_op('*'):
                parts.append('*')
            else:
                parts.append(qident(node.value))
            i += 1
            if (i + 1 < len(nodes) and isinstance(nodes[i], Tok) and nodes[i].is_op('.')
                    and isinstance(nodes[i + 1], Tok) and (nodes[i + 1].kind in ('name', 'qname') or nodes[i + 1].is_op('*'))):
                i += 1
                continue
            return '.'.join(parts), i

    def chains(self, atoms):
        out = []
        i, n = 0, len(atoms)
        while i < n:
            kind, text = atoms[i]
            if kind == 'operand' or (kind == 'arith' and text in '+-'):
                pieces, term, op = [], [], None
                while True:
                    prefix = ''
                    while i < n and atoms[i][0] == 'arith' and atoms[i][1] in '+-':
                        prefix += atoms[i][1]
                        i += 1
                    if i >= n or atoms[i][0] != 'operand':
                        raise syntax_error(prefix or (atoms[i][1] if i < n else 'end of batch'))
                    term.append(('(' + prefix + atoms[i][1] + ')') if prefix else atoms[i][1])
                    i += 1
                    if i < n and atoms[i][0] == 'arith':
                        if atoms[i][1] in '*/%':
                            term.append(atoms[i][1])
                            i += 1
                            continue
                        pieces.append((op, ' '.join(term)))
                        op, term = atoms[i][1], []
                        i += 1
                        continue
                    break
                pieces.append((op, ' '.join(term)))
                acc = pieces[0][1]
                for op, t in pieces[1:]:
                    acc = '%s(%s, %s)' % ('tsql_add' if op == '+' else 'tsql_sub', acc, t)
                out.append(acc)
                continue
            out.append(text)
            i += 1
        return ' '.join(out)

    def move_top(self, nodes):
        """SELECT [DISTINCT] TOP n ... becomes ... LIMIT n (wrapped when a UNION part follows)."""
        if not any(isinstance(x, Tok) and x.u == 'TOP' for x in nodes):
            return nodes
        out = []
        i, n = 0, len(nodes)
        while i < n:
            node = nodes[i]
            if isinstance(node, Tok) and node.u == 'SELECT':
                j = i + 1
                if j < n and isinstance(nodes[j], Tok) and nodes[j].u in ('DISTINCT', 'ALL'):
                    j += 1
                if j < n and isinstance(nodes[j], Tok) and nodes[j].u == 'TOP':
                    limit_node = nodes[j + 1] if j + 1 < n else None
                    if isinstance(limit_node, Group):
                        limit = self.level(limit_node.items)
                    elif isinstance(limit_node, Tok) and limit_node.kind in ('num', 'var'):
                        limit = self.level([limit_node])
                    else:
                        raise syntax_error('TOP')
                    k = j + 2
                    if k < n and isinstance(nodes[k], Tok) and nodes[k].u == 'PERCENT':
                        raise TSQLError('TOP PERCENT is not supported by the SQL Server stand-in.', 50000)
                    if k + 1 < n and isinstance(nodes[k], Tok) and nodes[k].u == 'WITH' and nodes[k + 1].u == 'TIES':
                        k += 2
                    end = k
                    while end < n and not (isinstance(nodes[end], Tok) and nodes[end].u in ('UNION', 'EXCEPT', 'INTERSECT')):
                        end += 1
                    segment = nodes[i:j] + nodes[k:end]
                    if end < n:
                        out += [Raw('SELECT * FROM (')] + segment + [Raw('LIMIT ' + limit + ')')]
                    else:
                        out += segment + [Raw('LIMIT ' + limit)]
                    i = end
                    continue
            out.append(node)
            i += 1
        return out

    def func(self, name, group):
        u = name.u
        args = split_nodes(group.items) if group.items else []
        if u == 'CAST':
            k = [j for j, x in enumerate(group.items) if isinstance(x, Tok) and x.u == 'AS']
            if not k:
                raise syntax_error('CAST')
            typ = type_of_nodes(group.items[k[-1] + 1:])
            return 'tsql_cast(%s, %s)' % (self.level(group.items[:k[-1]]), sql_str(typ))
        if u == 'CONVERT':
            if len(args) < 2:
                raise syntax_error('CONVERT')
            typ = type_of_nodes(args[0])
            style = (', ' + self.level(args[2])) if len(args) > 2 else ''
            return 'tsql_cast(%s, %s%s)' % (self.level(args[1]), sql_str(typ), style)
        if u in ('DATEADD', 'DATEDIFF', 'DATEPART', 'DATENAME'):
            if not args or len(args[0]) != 1 or not isinstance(args[0][0], Tok) or args[0][0].value.upper() not in DATEPARTS:
                raise TSQLError("Invalid parameter 1 specified for %s." % name.value.lower(), 1023)
            part = DATEPARTS[args[0][0].value.upper()]
            rest = ', '.join(self.level(a) for a in args[1:])
            return 'tsql_%s(%s, %s)' % (u.lower(), sql_str(part), rest)
        if u == 'SCOPE_IDENTITY':
            return self.bind(self.env.scope_identity())
        if u == 'IDENT_CURRENT':
            if len(args) != 1 or len(args[0]) != 1 or args[0][0].kind != 'str':
                raise syntax_error('IDENT_CURRENT')
            return self.bind(self.env.ident_current(args[0][0].value))
        inner = self.level(group.items)
        return '%s(%s)' % (RENAMED.get(u, name.value), inner)


# ---------------------------------------------------------------- SELECT analysis

SELECT_END = {'FROM', 'INTO', 'WHERE', 'GROUP', 'HAVING', 'ORDER', 'UNION', 'EXCEPT', 'INTERSECT', 'OPTION', 'FOR'}


def analyze_select(toks):
    """Finds the select list of the first SELECT. Returns (head, items, rest) where head is the
    SELECT [DISTINCT] [TOP ...] tokens, items the depth-0 comma-separated item token lists and
    rest the tokens after the list."""
    d = depths(toks)
    i = 1
    if i < len(toks) and toks[i].u in ('DISTINCT', 'ALL'):
        i += 1
    if i < len(toks) and toks[i].u == 'TOP':
        i += 1
        if i < len(toks) and toks[i].is_op('('):
            while not (toks[i].is_op(')') and d[i] == 0):
                i += 1
        i += 1
        if i < len(toks) and toks[i].u == 'PERCENT':
            i += 1
        if i + 1 < len(toks) and toks[i].u == 'WITH' and toks[i + 1].u == 'TIES':
            i += 2
    start = i
    while i < len(toks) and not (d[i] == 0 and toks[i].u in SELECT_END):
        i += 1
    return toks[:start], split_top(toks[start:i]), toks[i:]


def item_alias(item):
    """Splits one select item into (expression tokens, column name or None for unnamed)."""
    if len(item) >= 2 and item[-2].u == 'AS' and item[-1].kind in ('name', 'qname', 'str'):
        return item[:-2], item[-1].value
    if len(item) >= 2 and item[-1].kind in ('name', 'qname') and item[-1].u not in KEYWORDS:
        prev = item[-2]
        if not prev.is_op('.', '+', '-', '*', '/', '%', '=', '<', '>', '<=', '>=', '<>', '!=', ',', '(') \
                and prev.u not in ('SELECT', 'DISTINCT', 'CASE', 'WHEN', 'THEN', 'ELSE', 'AND', 'OR', 'NOT', 'IS', 'IN', 'LIKE', 'BETWEEN'):
            return item[:-1], item[-1].value
    if len(item) >= 1 and (item[-1].kind == 'qname' or (item[-1].kind == 'name' and item[-1].u not in KEYWORDS
                                                          and item[-1].u != 'CURRENT_TIMESTAMP')):
        if len(item) == 1 or (len(item) >= 3 and item[-2].is_op('.') and all(
                t.kind in ('name', 'qname') or t.is_op('.') for t in item)):
            return item, item[-1].value
    if len(item) == 1 and item[0].kind == 'temp':
        return item, item[0].value
    return item, None
