# -*- coding: utf-8 -*-
import re
from addonbase import CBaseAddonClass, start


def gettytul():
    return 'new host'


class host(CBaseAddonClass):
    def __init__(self):
        CBaseAddonClass.__init__(self)
        self.COOKIE_FILE = 'host.cookie'
        self.MAIN_URL = baseurl

    def showmenu(self):
        self.addDir('Movies', self.MAIN_URL + '/movies/', 'getitems')

    def getitems(self, url):
        data = self.getPage(url)
        for href, title in re.findall('<a href="(.+?)" title="(.+?)"', data):
            self.addDir(title, href, 'getlinks')


# started as an add-on only, not when the player imports this host
if __name__ == '__main__':
    addon=host()
    start(addon)
