#!/usr/bin/env python3
# Stands in for SQL Server (for this project's tests and local runs): serves TDS 7.4 on 127.0.0.1
# to System.Data.SqlClient and keeps the data in a SQLite file.
#   python3 stubs/sqlserver/sqlserver.py --port 1433 --db data.db
#   python3 stubs/sqlserver/sqlserver.py --db data.db --exec "SELECT * FROM userMaster"
import argparse
import datetime
import os
import signal
import socket
import sys
import threading
import traceback

sys.path.insert(0, os.path.dirname(os.path.abspath(__file__)))

import engine  # noqa: E402
import tds  # noqa: E402

SCHEMA_DIR = os.path.normpath(os.path.join(os.path.dirname(os.path.abspath(__file__)), '..', '..', 'src', 'Database'))


def render(events):
    """Turns engine events into the token stream; every DONE but the last carries DONE_MORE."""
    last = max((i for i, e in enumerate(events) if e[0] == 'done'), default=-1)
    out = bytearray()
    for i, e in enumerate(events):
        kind = e[0]
        if kind == 'result':
            cols, rows = e[1], e[2]
            out += tds.colmetadata(cols)
            for r in rows:
                out += tds.row(cols, r)
        elif kind == 'done':
            _, token, status, cmd, count = e
            out += tds.done(status | (tds.DONE_MORE if i != last else 0), cmd, count, token)
        elif kind in ('error', 'info'):
            _, number, msg, severity, state, proc, line = e
            out += tds.error_token(number, msg, severity, state, proc, line, info=(kind == 'info'))
        elif kind == 'env':
            out += tds.tran_envchange(e[1], e[2])
        elif kind == 'ret':
            out += tds.return_status(e[1])
    return bytes(out)


def serve_client(sock, db):
    # SIGTERM must reach the main thread, which waits in accept().
    signal.pthread_sigmask(signal.SIG_BLOCK, {signal.SIGTERM, signal.SIGINT})
    session = None
    packet_size = 4096
    try:
        while True:
            msg = tds.read_message(sock)
            if msg is None:
                return
            ptype, status, data = msg
            if ptype == tds.PKT_PRELOGIN and session is None:
                tds.send_message(sock, tds.prelogin_reply(), packet_size)
                continue
            if ptype == tds.PKT_LOGIN7:
                login = tds.parse_login7(data)
                packet_size = max(512, min(login['packet_size'], 32767))
                session = engine.Session(db)
                tds.send_message(sock, tds.login_reply(login['database'] or 'master', packet_size), packet_size)
                continue
            if session is None:
                return
            if ptype == tds.PKT_ATTENTION:
                tds.send_message(sock, tds.done(tds.DONE_ATTN, 0, None), packet_size)
                continue
            prefix = b''
            if status & (tds.STATUS_RESET | tds.STATUS_RESET_SKIPTRAN):
                session.reset()
                prefix = tds.tran_envchange(18, 0)
            if ptype == tds.PKT_SQLBATCH:
                events = session.run_batch(tds.parse_sqlbatch(data))
            elif ptype == tds.PKT_RPC:
                try:
                    calls = tds.parse_rpc(data)
                except tds.ProtocolError as e:
                    session.out = []
                    session.fail(engine.TSQLError(str(e)), engine.TOK_DONEPROC)
                    events = session.out
                else:
                    events = session.run_rpc(calls)
            elif ptype == tds.PKT_TRANSMGR:
                events = session.tm_request(tds.parse_transmgr(data))
            else:
                return
            tds.send_message(sock, prefix + render(events), packet_size)
    except (OSError, tds.ProtocolError):
        pass
    except Exception:
        traceback.print_exc(file=sys.stderr)
    finally:
        if session is not None:
            session.close()
        try:
            sock.close()
        except OSError:
            pass


def print_value(v):
    if v is None:
        return 'NULL'
    if isinstance(v, datetime.datetime):
        return engine.fmt_dt(v)
    return str(v)


def run_exec(db, sql):
    session = engine.Session(db)
    failed = False
    try:
        for batch in engine.split_batches(sql):
            for e in session.run_batch(batch):
                if e[0] == 'result':
                    print('\t'.join(name for name, _ in e[1]))
                    for r in e[2]:
                        print('\t'.join(print_value(v) for v in r))
                elif e[0] == 'done' and e[4] is not None and e[3] != engine.CMD_SELECT:
                    print('(%d row%s affected)' % (e[4], '' if e[4] == 1 else 's'))
                elif e[0] == 'error':
                    print('Msg %d, Level %d: %s' % (e[1], e[3], e[2]), file=sys.stderr)
                    failed = True
                elif e[0] == 'info':
                    print(e[2])
    finally:
        session.close()
    return 1 if failed else 0


def main():
    ap = argparse.ArgumentParser(description='SQL Server stand-in (TDS 7.4 over SQLite)')
    ap.add_argument('--port', type=int, default=1433)
    ap.add_argument('--db', required=True, help='SQLite database file; a new file gets src/Database/*.sql')
    ap.add_argument('--exec', dest='sql', help='run one batch against --db, print its rows and exit')
    args = ap.parse_args()
    try:
        engine.prepare_database(args.db, SCHEMA_DIR)
    except RuntimeError as e:
        print('schema failed: %s' % e, file=sys.stderr)
        return 1
    if args.sql is not None:
        return run_exec(args.db, args.sql)

    signal.signal(signal.SIGTERM, lambda *_: sys.exit(0))
    srv = socket.socket(socket.AF_INET, socket.SOCK_STREAM)
    srv.setsockopt(socket.SOL_SOCKET, socket.SO_REUSEADDR, 1)
    srv.bind(('127.0.0.1', args.port))
    srv.listen(64)
    print('listening on 127.0.0.1:%d' % args.port, flush=True)
    try:
        while True:
            sock, _ = srv.accept()
            sock.setsockopt(socket.IPPROTO_TCP, socket.TCP_NODELAY, 1)
            threading.Thread(target=serve_client, args=(sock, args.db), daemon=True).start()
    except KeyboardInterrupt:
        pass
    finally:
        srv.close()
    return 0


if __name__ == '__main__':
    sys.exit(main())
