# -*- coding: utf-8 -*-
import re
from addonbase import CBaseAddonClass, start


class host(CBaseAddonClass):
    def __init__(self):
        CBaseAddonClass.__init__(self)
        self.COOKIE_FILE = 'host.cookie'
        self.MAIN_URL = baseurl

    def showmenu(self):
        self.addDir('Albums', self.MAIN_URL + '/albums/', 'getitems')
        self.addDir('Search', self.MAIN_URL + '/?s=', 'search')

    def getitems(self, url):
        data = self.getPage(url)
        for href, title in re.findall(r'<a href="(.+?\.mp3)">(.+?)</a>', data):
            self.addLink(title, href)


addon=host()
start(addon)
