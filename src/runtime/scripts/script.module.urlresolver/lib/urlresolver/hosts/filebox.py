# -*- coding: utf-8 -*-
# host module: filebox is the host name
import re
import urllib2

HOST = 'filebox'


def get_video_url(url):
    # url: a page of filebox, e.g. https://filebox.example/embed-xxxx.html
    data = urllib2.urlopen(url).read()
    return re.findall('file:"(.+?)"', data)
