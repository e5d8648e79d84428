#!/usr/bin/env python3
"""Builds the page's string resource (Win32 resource, name id 101) from its markup file.

Usage: stringresource.py MARKUP OUT.res
The markup file is split by marker lines `<!--@slot OFFSET SIZE-->`; the lines up to the next
marker are that slot's chunk (without the final line break). A chunk shorter than its slot is
padded with spaces at the start of its last line; a longer one fails the build.
"""
import re, struct, sys

TOTAL = 91693
MARKER = re.compile(r"^<!--@slot (\d+) (\d+)-->$")

def slots(text):
    found, chunk = [], None
    for line in text.split("\n"):
        m = MARKER.match(line)
        if m:
            chunk = []
            found.append((int(m.group(1)), int(m.group(2)), chunk))
        elif chunk is not None:
            chunk.append(line)
    return [(o, s, "\n".join(c).encode("utf-8")) for o, s, c in found]

def build(text):
    data, expected = b"", 0
    for offset, size, chunk in slots(text):
        if offset != expected:
            sys.exit(f"slot {offset}: expected offset {expected}")
        if len(chunk) > size:
            sys.exit(f"slot {offset}: chunk is {len(chunk)} bytes, slot holds {size}")
        cut = chunk.rfind(b"\n") + 1
        data += chunk[:cut] + b" " * (size - len(chunk)) + chunk[cut:]
        expected = offset + size
    if expected != TOTAL:
        sys.exit(f"slots end at {expected}, resource is {TOTAL} bytes")
    return data

def entry(type_id, name_id, data):
    header = struct.pack("<IIHHHHIHHII", len(data), 32, 0xFFFF, type_id, 0xFFFF, name_id, 0, 0x30, 0, 0, 0)
    return header + data + b"\0" * (-len(data) % 4)

if __name__ == "__main__":
    with open(sys.argv[1], encoding="utf-8") as f:
        data = build(f.read().replace("\r\n", "\n"))
    with open(sys.argv[2], "wb") as f:
        f.write(struct.pack("<IIHHHHIHHII", 0, 32, 0xFFFF, 0, 0xFFFF, 0, 0, 0, 0, 0, 0) + entry(0xEBB, 101, data))
