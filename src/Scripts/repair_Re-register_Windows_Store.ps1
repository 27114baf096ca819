# Registers the Windows Store again for the current user.
$ErrorActionPreference = 'Stop'
Get-AppxPackage Microsoft.WindowsStore | ForEach-Object { Add-AppxPackage -DisableDevelopmentMode -Register "$($_.InstallLocation)\AppXManifest.xml" }
