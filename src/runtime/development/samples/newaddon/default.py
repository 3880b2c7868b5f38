# -*- coding: utf-8 -*-
import re
from addonbase import CBaseAddonClass, start


class host(CBaseAddonClass):
    def __init__(self):
        CBaseAddonClass.__init__(self)
        self.COOKIE_FILE = 'host.cookie'
        self.MAIN_URL = baseurl

    def showmenu(self):
        self.addDir('Movies', self.MAIN_URL + '/movies/', 'getitems')
        self.addDir('Search', self.MAIN_URL + '/?s=', 'search')

    def getitems(self, url):
        data = self.getPage(url)
        for href, title in re.findall('<a href="(.+?)" title="(.+?)"', data):
            self.addDir(title, href, 'getlinks')

    def getlinks(self, url):
        data = self.getPage(url)
        for link in re.findall('<iframe src="(.+?)"', data):
            self.addLink('server', link)


addon=host()
start(addon)
