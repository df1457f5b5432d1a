' Part of the device stand-in: reads the device profile that the WMI and power stand-ins answer from.
' The profile is a plain text file named by the environment variable CALRAVIK_DEVICE, one
' Class.Property=Value line each; it is read anew on every call, so a changed file is seen at once.
Friend Module DeviceProfile

    Friend Function ReadValue(className As String, propertyName As String) As String
        Dim key As String = className & "." & propertyName
        For Each line As String In IO.File.ReadAllLines(Environment.GetEnvironmentVariable("CALRAVIK_DEVICE"))
            Dim equals As Integer = line.IndexOf("="c)
            If equals > 0 AndAlso String.Equals(line.Substring(0, equals).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                Return line.Substring(equals + 1).Trim()
            End If
        Next
        Return Nothing
    End Function

    Friend Function HasClass(className As String) As Boolean
        For Each line As String In IO.File.ReadAllLines(Environment.GetEnvironmentVariable("CALRAVIK_DEVICE"))
            If line.StartsWith(className & ".", StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

End Module
