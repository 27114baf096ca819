''' <summary>
''' Exposes one program-wide EdidMonitor field that any code can read or set.
''' </summary>
Module Module_Public
    Public monitorInfo As EdidMonitor
End Module
