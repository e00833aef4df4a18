#!/bin/bash
# Starts one program of the suite under Mono: ./run.sh VBNETDEF|VBNETCTL|USBLAN|VBNETDSP|VBNETEDT|VBNETTST
# The programs are built into bin/ (./test.sh builds everything) and run there, beside their files. Set DISPLAY to show it on a running X server; without one it runs under xvfb-run.
cd "$(dirname "$0")"
case "$1" in
  VBNETDEF) d=001_VBNETDEF ;; VBNETCTL) d=002_Project1 ;; USBLAN) d=003_USBLAN ;;
  VBNETDSP) d=004_Project1 ;; VBNETEDT) d=005_Project1 ;; VBNETTST) d=006_VBNETTST ;;
  *) echo "usage: $0 VBNETDEF|VBNETCTL|USBLAN|VBNETDSP|VBNETEDT|VBNETTST" >&2; exit 2 ;;
esac
exe="bin/$1.exe"
[ -f "$exe" ] || dotnet build "$d/src" -v q || exit 1
cd "$(dirname "$exe")"
export MONO_IOMAP=all LANG=ja_JP.UTF-8
if [ -n "$DISPLAY" ]; then exec mono "$1.exe"; else exec xvfb-run -a mono "$1.exe"; fi
