from .common import InfoExtractor


class TubeClipIE(InfoExtractor):
    _VALID_URL = r'https?://(?:www\.)?tubeclip\.example/v/(?P<id>\w+)'

    def _real_extract(self, url):
        video_id = self._match_id(url)
        webpage = self._download_webpage(url, video_id)
        return {
            'id': video_id,
            'title': self._og_search_title(webpage),
            'url': self._og_search_video_url(webpage),
        }
