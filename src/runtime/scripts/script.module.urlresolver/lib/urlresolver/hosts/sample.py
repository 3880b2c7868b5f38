# -*- coding: utf-8 -*-
# host module: moshahda is the host name
import re
import urllib2

HOST = 'moshahda'


def get_video_url(url):
    # url: a page of moshahda, e.g. https://moshahda.example/embed-xxxx.html
    data = urllib2.urlopen(url).read()
    return re.findall('file:"(.+?)"', data)
