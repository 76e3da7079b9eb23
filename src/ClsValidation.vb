Imports System.Text.RegularExpressions

Public Class ClsValidation
    'This class will contain all the functions needed to validate data

#Region "ValidatePhoneNumber"
    Public Function ValidatePhoneNumber(Number As String) As Boolean

        ' An empty number counts as valid.
        If Number = "" Then Return True

        ' Only 1 to 23 digits are allowed, with no plus sign, spaces or dashes.
        Return Regex.IsMatch(Number, "^\d{1,23}$", RegexOptions.ECMAScript)
    End Function


#End Region

#Region "ValidateMACAddress"

    Public Function ValidateMAC(ByVal MAC As String) As Boolean

        ' Exactly 12 hex digits with no separators. Surrounding spaces are trimmed first.
        Return Regex.IsMatch(Trim(MAC), "^[a-fA-F0-9]{12}$", RegexOptions.ECMAScript)
    End Function

#End Region

#Region "ValidateCIDMessage"

    Public Function ValidateCIDMessage(ByVal message As String) As Boolean
        ' A tilde, then 1 or 3, then 3+2+3 digits, e.g. "~31300101".
        Return Regex.IsMatch(message, "^~[13][0-9]{3}[0-9]{2}[0-9]{3}$", RegexOptions.ECMAScript)
    End Function

    Public Function ValidateNonCombinedCIDMessage(ByVal message As String) As Boolean
        Return Regex.IsMatch(message, "^[0-9]{3}[0-9]{2}[0-9]{3}$", RegexOptions.ECMAScript)
    End Function
#End Region

#Region "ValidateIPAddress"

    Public Function ValidateIPConverttoDotted(ByRef IP As String) As Boolean
        Dim IP2 As String = Nothing
        Dim IPSegment As String = Nothing
        Dim Period As Short
        Dim i As Integer

        Try
            'Check to see if the IP is dotted
            Period = CShort(Regex.Matches(IP, "\.", RegexOptions.ECMAScript).Count)

            If Period <> 3 Then
                Return False
            Else
                'Check that it is dotted properly

                IP = RTrim(IP)

                If (IP.Length > 15) Or (IP.Length < 7) Then Return False

                ' The trailing dot lets InStr find the last segment the same way as the others.
                IP = IP + "."

                For i = 0 To 3
                    Period = CShort(InStr(IP, "."))
                    IPSegment = Mid(IP, 1, Period)
                    IPSegment = IPSegment.Trim("."c)

                    If Not Regex.IsMatch(IPSegment, "^[0-9]{1,3}$", RegexOptions.ECMAScript) Then Return False
                    If (Val(IPSegment) > 255) Or (Val(IPSegment) < 0) Then Return False

                    Try
                        ' Adds leading zeros to the current first segment until it is 3 digits
                        ' long.
                        While Mid(IP, 1, InStr(IP, ".") - 1).Length < 3
                            IP = "0" + IP
                        End While
                    Catch ex As Exception
                        Return False
                    End Try


                    IP2 = IP2 + Mid(IP, 1, InStr(IP, "."))

                    IP = Mid(IP, InStr(IP, ".") + 1, IP.Length - InStr(IP, "."))

                Next

            End If
        Catch ex As InvalidCastException
            Return False
        Catch ex As Exception
            Return False
        End Try

        ' Cuts off the trailing dot added above, leaving 15 characters.
        IP = Mid(IP2, 1, 15)
        Return True
    End Function

    Public Function ValidateIPConverttoNonDotted(ByRef IP As String) As Boolean
        Try

            'Check to see if the IP is dotted
            If CShort(Regex.Matches(IP, "\.", RegexOptions.ECMAScript).Count) = 3 Then
                IP = RTrim(IP)

                If Not ((IP.Length > 15) Or (IP.Length < 7)) Then
                    Dim sIPSegments() As String = Split(IP, ".")
                    IP = ""

                    If sIPSegments.Length = 4 Then 'If it is not 4 the it cannot be a proper IP
                        For Each astr As String In sIPSegments

                            'Check to see if it is a proper ip 
                            Try
                                If CInt(astr) > 255 Or CInt(astr) < 0 Then Return False
                                If astr.Length < 3 Then astr = astr.PadLeft(3, "0"c)
                                IP = IP + astr
                            Catch ex As InvalidCastException
                                IP = "000000000000"
                                Return False
                            End Try
                        Next

                        Return True
                    End If
                End If
            End If

        Catch ex As Exception
            IP = "000000000000"
            Return False
        End Try
    End Function

    Public Function RemoveBadData(ByVal text As String, Optional behaviour As Boolean = True) As String
        If text Is Nothing Then
            Return Nothing
        End If

        'True = replace all bad ascii characters with a space
        'False = remove all bad ascii characters

        Dim strBad As String = ""
        If behaviour = True Then strBad = " "

        Dim sb As New System.Text.StringBuilder
        sb.Append("["c)
        ' This class only decides whether to replace. The replace uses \p{C}+, which also matches
        ' other control characters such as DEL, and turns each run into one strBad, e.g. "a" &
        ' vbCrLf & "b" becomes "a b".
        For i As Integer = 0 To 31 'There are 32 ASCII symbols that are considered 'bad'.
            sb.Append(ChrW(i)) 'ChrW() returns a character from it's unicode value.  ChrW(0) returns vbNullChar.
        Next i
        sb.Append("]"c)
        Dim strTest As String = sb.ToString() 'This should "contain" all bad ascii characters.
        If System.Text.RegularExpressions.Regex.IsMatch(text, strTest) Then
            'replace the bad ascii characters with whatever is in strBad.
            'If strBad is empty then the bad characters are removed, otherwise they are replaced with that character.
            text = System.Text.RegularExpressions.Regex.Replace(text, "\p{C}+", strBad)
        End If
        Return text
    End Function

    Public Sub ConverttoDottedIP(ByRef IP As String)
        Try

            If IP.Length = 12 Then
                Dim IP2(3) As Short
                IP2(0) = CInt(IP.Substring(0, 3))
                IP2(1) = CInt(IP.Substring(3, 3))
                IP2(2) = CInt(IP.Substring(6, 3))
                IP2(3) = CInt(IP.Substring(9, 3))

                IP = IP2(0).ToString + "." + IP2(1).ToString + "." + IP2(2).ToString + "." + IP2(3).ToString
            End If
        Catch ex As Exception

        End Try

    End Sub

    Public Function ValidateSimPin(ByRef SimPin As String) As Boolean
        ' Allows 0 to 8 digits, so an empty PIN passes.
        Return Regex.IsMatch(SimPin, "^[0-9]{0,8}$", RegexOptions.ECMAScript)
    End Function

#End Region

End Class
