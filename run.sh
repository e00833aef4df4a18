#!/bin/bash
# Starts one program of the suite under Mono: ./run.sh VBNETDEF|VBNETCTL|USBLAN|VBNETDSP|VBNETEDT|VBNETTST
# ./run.sh VBNETDSP N (N = 1..5) starts the monitor as machine N through the controller's stand-in vbnetctl_standin.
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
cmd=(mono "$1.exe")
[ "$1" = VBNETDSP ] && [ -n "$2" ] && cmd=(./vbnetctl_standin "$2")
if [ -n "$DISPLAY" ]; then exec "${cmd[@]}"; else exec xvfb-run -a "${cmd[@]}"; fi
