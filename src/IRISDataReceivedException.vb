''' <summary>
''' A unit's reply to a query could not be read.
''' </summary>
Public Class IRISDataReceivedException
    Inherits Exception

    Public Sub New()
    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
