#!/usr/bin/env bash
# Stand-in for the Windows service control manager's registration of GenService, which nothing
# does on Linux: writes HKLM\SYSTEM\CurrentControlSet\Services\GenService\ImagePath, the full path
# of GenService.exe in quotes as the Windows installer writes it, into Mono's registry (root can
# write it). GenService reads its configuration file and AssemblyReader.exe from that folder.
# Usage: stubs/register-genservice.sh [path of GenService.exe]   (default: out/GenService/GenService.exe)
set -euo pipefail
image=$(realpath "${1:-$(dirname "$0")/../out/GenService/GenService.exe}")
csharp -e "Microsoft.Win32.Registry.LocalMachine.CreateSubKey(@\"SYSTEM\CurrentControlSet\Services\GenService\").SetValue(\"ImagePath\", @\"\"\"$image\"\"\"); print(@\"ImagePath = \"\"$image\"\"\");"
