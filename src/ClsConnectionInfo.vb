''' <summary>
''' One row of the connection list: the link to a unit and what is known of it.
''' Sorted and searched by ConnectionName, against another connection or a name.
''' </summary>
Public Class ClsConnectionInfo
    Implements IComparable

    Public Comm As ClsComms
    Public ConnectionName As String = ""
    Public PortName As String = ""
    Public ConnectionType As ClsGeneral.ConnectionType
    Public Device As New ClsDeviceInfo

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim other As String = If(TypeOf obj Is ClsConnectionInfo, DirectCast(obj, ClsConnectionInfo).ConnectionName, CStr(obj))
        Return String.Compare(ConnectionName, other, StringComparison.Ordinal)
    End Function
End Class

''' <summary>
''' State of one asynchronous socket read.
''' </summary>
Public Class StateObject
    Public workSocket As System.Net.Sockets.Socket
    Public Const BufferSize As Integer = 8192
    Public buffer(BufferSize - 1) As Byte

    Public Sub New(ByVal socket As System.Net.Sockets.Socket)
        workSocket = socket
    End Sub
End Class
