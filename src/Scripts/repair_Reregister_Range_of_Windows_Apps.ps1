# Registers every installed Windows app again for the current user.
$ErrorActionPreference = 'Stop'
Get-AppxPackage | ForEach-Object { Add-AppxPackage -DisableDevelopmentMode -Register "$($_.InstallLocation)\AppXManifest.xml" }
