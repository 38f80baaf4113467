#!/usr/bin/env python3
"""Stand-in for the armory web service, which is gone.

Used as an HTTP proxy: requests arrive with the real host's full address, and pages are answered
by path and query whatever the host. Every page is built from armory-data.xml beside this file,
in the format of shared/armory-pages.md; every .gif, .jpg or .png path gets a blank image. Each
request is printed on standard output, one line each, as "GET <address>".

    python3 stubs/armory_server.py [--port 8080] [--data stubs/armory-data.xml]
"""
import argparse
import os
import sys
import xml.etree.ElementTree as ET
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import parse_qs, urlsplit

# A 1x1 transparent GIF.
BLANK_GIF = bytes.fromhex(
    "47494638396101000100800000000000ffffff21f90401000000002c00000000010001000002024401003b")
IMAGE_ENDINGS = (".gif", ".jpg", ".jpeg", ".png")
CHARACTER_ATTRIBUTES = ("name", "realm", "level", "raceId", "classId", "genderId", "factionId",
                        "guildName", "points")


def same(a, b):
    """Realm, character and guild names are matched as the armory does: case aside."""
    return (a or "").strip().lower() == (b or "").strip().lower()


class Armory:
    def __init__(self, path):
        self.root = ET.parse(path).getroot()

    def find(self, tag, **wanted):
        for element in self.root.findall(tag):
            if all(same(element.get(key), value) for key, value in wanted.items()):
                return element
        return None

    @staticmethod
    def char_url(character):
        return "r=%s&n=%s" % (character.get("realm"), character.get("name"))

    @staticmethod
    def page(request_url, *children):
        page = ET.Element("page", requestUrl=request_url)
        page.extend(children)
        return page

    def character_info(self, query, part):
        """The characterInfo element of a character's page, with that page's part of the data."""
        info = ET.Element("characterInfo")
        character = self.find("character", realm=query.get("r"), name=query.get("n"))
        if character is None:
            info.set("errCode", "noCharacter")
            return info
        if part == "characterTab":
            sheet = ET.SubElement(info, "character", charUrl=self.char_url(character))
            for key in CHARACTER_ATTRIBUTES:
                sheet.set(key, character.get(key, ""))
        data = character.find(part)
        if data is not None:
            info.append(data)
        return info

    def character_sheet(self, query):
        return self.page("/character-sheet.xml", self.character_info(query, "characterTab"))

    def character_reputation(self, query):
        return self.page("/character-reputation.xml", self.character_info(query, "reputationTab"))

    def character_talents(self, query):
        return self.page("/character-talents.xml", self.character_info(query, "talentGroups"))

    def item_tooltip(self, query):
        tooltips = ET.Element("itemTooltips")
        for item in self.root.findall("itemTooltip"):
            if item.findtext("id") == query.get("i"):
                tooltips.append(item)
        return self.page("/item-tooltip.xml", tooltips)

    def guild_info(self, query):
        guild = self.find("guild", realm=query.get("r"), name=query.get("n"))
        if guild is None:
            return self.page("/guild-info.xml")
        key = ET.Element("guildKey", factionId=guild.get("factionId"), name=guild.get("name"),
                         realm=guild.get("realm"),
                         url="r=%s&gn=%s" % (guild.get("realm"), guild.get("name")))
        info = ET.Element("guildInfo")
        members = ET.SubElement(ET.SubElement(info, "guild"), "members")
        for character in self.root.findall("character"):
            if same(character.get("realm"), guild.get("realm")) and \
                    same(character.get("guildName"), guild.get("name")):
                ET.SubElement(members, "character", name=character.get("name"),
                              genderId=character.get("genderId"),
                              classId=character.get("classId"), raceId=character.get("raceId"),
                              rank=character.get("guildRank"), url=self.char_url(character))
        members.set("memberCount", str(len(members)))
        return self.page("/guild-info.xml", key, info)

    def team_info(self, query):
        info = ET.Element("teamInfo")
        team = self.find("arenaTeam", realm=query.get("r"), name=query.get("t"),
                         size=query.get("ts"))
        if team is not None:
            ET.SubElement(info, "arenaTeam", name=team.get("name"), realm=team.get("realm"),
                          size=team.get("size"))
        return self.page("/team-info.xml", info)

    PAGES = {
        "/character-sheet.xml": character_sheet,
        "/character-reputation.xml": character_reputation,
        "/character-talents.xml": character_talents,
        "/item-tooltip.xml": item_tooltip,
        "/guild-info.xml": guild_info,
        "/team-info.xml": team_info,
    }


def make_handler(armory):
    class Handler(BaseHTTPRequestHandler):
        def do_GET(self):
            print("GET " + self.path, flush=True)
            address = urlsplit(self.path)
            query = {key: values[0] for key, values in parse_qs(address.query).items()}
            build = Armory.PAGES.get(address.path.lower())
            if address.path.lower().endswith(IMAGE_ENDINGS):
                self.answer(200, "image/gif", BLANK_GIF)
            elif build is not None:
                body = ET.tostring(build(armory, query), encoding="utf-8", xml_declaration=True)
                self.answer(200, "text/xml; charset=utf-8", body)
            else:
                self.answer(404, "text/plain", b"not found")

        def answer(self, status, content_type, body):
            self.send_response(status)
            self.send_header("Content-Type", content_type)
            self.send_header("Content-Length", str(len(body)))
            self.end_headers()
            self.wfile.write(body)

        def log_message(self, format, *args):
            pass

    return Handler


def main():
    here = os.path.dirname(os.path.abspath(__file__))
    parser = argparse.ArgumentParser(description=__doc__.splitlines()[0])
    parser.add_argument("--port", type=int, default=8080)
    parser.add_argument("--data", default=os.path.join(here, "armory-data.xml"))
    args = parser.parse_args()
    server = ThreadingHTTPServer(("127.0.0.1", args.port),
                                 make_handler(Armory(args.data)))
    print("armory stand-in on 127.0.0.1:%d" % server.server_address[1], flush=True)
    try:
        server.serve_forever()
    except KeyboardInterrupt:
        pass
    sys.exit(0)


if __name__ == "__main__":
    main()
