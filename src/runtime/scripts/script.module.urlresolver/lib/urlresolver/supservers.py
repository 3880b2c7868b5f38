supported_servers={
  "vidfast":["vidfast","urlresolver"],
  "streamup":["streamup","pelisresolver"],
  "filebox":["filebox","tsresolver"],
  "vidshare":["vidshare","e2ipresolver"],
  "tubeclip":["tubeclip","youtube_dl"],
}
