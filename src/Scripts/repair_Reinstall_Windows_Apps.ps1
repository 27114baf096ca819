# Removes every installed Windows app of the current user, then installs each again from its provisioned package.
$ErrorActionPreference = 'Stop'
Get-AppxPackage | Where-Object { -not $_.IsFramework } | Remove-AppxPackage
Get-AppxProvisionedPackage -Online | ForEach-Object { Add-AppxPackage -DisableDevelopmentMode -Register "$($_.InstallLocation)" }
