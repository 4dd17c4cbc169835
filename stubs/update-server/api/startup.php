{
  "status": "ok",
  "latest_version": "1.0.1",
  "minimum_supported": "1.0.0",
  "update_mode": "optional",
  "download_url": "http://127.0.0.1:8080/files/RMA_Setup.exe",
  "update_file": "RMA_Setup.exe",
  "banner": {
    "enabled": true,
    "rotation": "sequential",
    "display_seconds": 3,
    "images": [
      { "id": 1, "image": "http://127.0.0.1:8080/images/banner1.png" },
      { "id": 2, "image": "http://127.0.0.1:8080/images/banner2.png" }
    ]
  },
  "dashboard": {
    "enabled": true,
    "rotation": "sequential",
    "display_seconds": 2,
    "images": [
      { "id": 1, "image": "http://127.0.0.1:8080/images/banner1.png" },
      { "id": 2, "image": "http://127.0.0.1:8080/images/banner2.png" }
    ]
  },
  "announcement": {
    "title": "What's new",
    "message": "Version 1.0.1 brings a faster UART log reader."
  },
  "maintenance": {
    "enabled": false,
    "message": "RM Analyzer is under maintenance. Please try again later."
  },
  "server_time": "2026-12-18 10:00:00",
  "api_version": "1"
}
