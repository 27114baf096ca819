# Registers the Settings app (the immersive control panel) again for the current user.
$ErrorActionPreference = 'Stop'
Get-AppxPackage windows.immersivecontrolpanel | ForEach-Object { Add-AppxPackage -DisableDevelopmentMode -Register "$($_.InstallLocation)\AppXManifest.xml" }
