Imports System.Security.Cryptography
Imports System.Text
Namespace Renbelia.Dialler.Security
    ''' <summary>
    ''' RC4 stream cipher used to encrypt the TCP link. One instance is one continuous key stream:
    ''' the link keeps one instance for sending and one for receiving.
    ''' </summary>
    Public Class RC4
        Private ReadOnly s(255) As Byte
        Private i As Integer = 0
        Private j As Integer = 0

        ''' <summary>
        ''' A new random 128 bit key.
        ''' </summary>
        Public Shared Function GenerateKey() As Byte()
            Dim key(15) As Byte
            Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
                rng.GetBytes(key)
            End Using
            Return key
        End Function

        Public Sub New(ByVal key As Byte())
            For n As Integer = 0 To 255
                s(n) = CByte(n)
            Next
            Dim k As Integer = 0
            For n As Integer = 0 To 255
                k = (k + s(n) + key(n Mod key.Length)) And 255
                Swap(n, k)
            Next
        End Sub

        Private Sub Swap(ByVal a As Integer, ByVal b As Integer)
            Dim t As Byte = s(a)
            s(a) = s(b)
            s(b) = t
        End Sub

        ''' <summary>
        ''' Encrypts the text (ASCII) with the next bytes of this instance's key stream.
        ''' </summary>
        Public Function Encrypt(ByVal key As Byte(), ByVal text As String) As Byte()
            Return Encrypt(key, Encoding.ASCII.GetBytes(text))
        End Function

        ''' <summary>
        ''' XORs the data with the next bytes of this instance's key stream; the key it was built with is used.
        ''' </summary>
        Public Function Encrypt(ByVal key As Byte(), ByVal data As Byte()) As Byte()
            Dim result(data.Length - 1) As Byte
            For n As Integer = 0 To data.Length - 1
                i = (i + 1) And 255
                j = (j + s(i)) And 255
                Swap(i, j)
                result(n) = data(n) Xor s((CInt(s(i)) + s(j)) And 255)
            Next
            Return result
        End Function

        Public Function Decrypt(ByVal key As Byte(), ByVal data As Byte()) As Byte()
            Return Encrypt(key, data)
        End Function
    End Class
End Namespace
