Module Declarer
    Public startPath As String = Application.StartupPath
    ' The licence type that keys are checked against; none is known.
    Public licenseType As String = String.Empty
End Module
