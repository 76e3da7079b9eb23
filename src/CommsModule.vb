Imports System.Runtime.CompilerServices
''' <summary>
''' Helpers shared by the communication code and the configuration pages.
''' </summary>
Public Module CommsModule
    ''' <summary>
    ''' Compares two dotted version strings part by part as numbers; a missing part counts as 0.
    ''' </summary>
    <Extension()>
    Public Function VersionGreaterThanOrEqualTo(ByVal version As String, ByVal other As String) As Boolean
        Dim a As String() = If(version, "").Trim.Split("."c)
        Dim b As String() = If(other, "").Trim.Split("."c)
        For i As Integer = 0 To Math.Max(a.Length, b.Length) - 1
            Dim x As Integer = If(i < a.Length, Val(a(i)), 0)
            Dim y As Integer = If(i < b.Length, Val(b(i)), 0)
            If x <> y Then Return x > y
        Next
        Return True
    End Function

    ''' <summary>
    ''' True when every character is a hexadecimal digit (also for an empty string).
    ''' </summary>
    Public Function IsHex(ByVal text As String) As Boolean
        Return If(text, "").All(Function(c) Uri.IsHexDigit(c))
    End Function
End Module
