''' <summary>
''' The program's main window: the MDI container that holds the connection list and each unit's
''' configuration window.
''' </summary>
Public Class Main
    Inherits Form

    ''' <summary>
    ''' The folder where remote screen captures are saved.
    ''' </summary>
    Public ReadOnly Property DefaultFolderPath As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        End Get
    End Property

    Public Sub New()
        IsMdiContainer = True
        Text = "IRIS Toolbox"
        ClientSize = New Size(1400, 960)
    End Sub

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim connection As New FrmConnection
        connection.MdiParent = Me
        connection.Show()
    End Sub
End Class
