#!/usr/bin/env python3
"""Stand-in for the client's config file that the launcher reads: writes the fields of the
launcher's VersionInfo as JSON, XOR-encoded with the launcher's key as its bytes_xor does, with
mainUrl pointing at the stand-in server on 127.0.0.1.
Usage: make_config.py OUTFILE PORT [PLATFORM]"""
import json
import sys

KEY = b"l22_naraka%@$#"  # the key that the launcher hands to bytes_xor

out, port = sys.argv[1], sys.argv[2]
info = {"baseDir": "base", "name": "game", "platform": sys.argv[3] if len(sys.argv) > 3 else "pc",
        "resVersion": "1.0.0", "gameVersion": 1, "mainUrl": "http://127.0.0.1:%s" % port,
        "ip": "127.0.0.1", "isBasePkg": True, "sversion": "1.0.0", "acurl": ""}
data = json.dumps(info).encode("utf-8")
with open(out, "wb") as f:
    f.write(bytes(b ^ KEY[i % len(KEY)] for i, b in enumerate(data)))
