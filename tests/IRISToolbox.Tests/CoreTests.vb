Imports System.Text
Imports IRISToolbox.Renbelia.Dialler.Security

Public Class CoreTests
    <Fact>
    Public Sub TouchNGIdentityTurnsOnItsFeatures()
        ' The model text and the firmware version together set the feature flags. The same model
        ' at 1.0.0, below, loses SupportsDc09Transmitter, so that flag depends on the version.
        Dim f As New ClsDiallerFeatures("Iris Touch 440 NG", "4.24.1")
        Assert.True(f.IsTouchNG)
        Assert.Equal("440", f.ModelType)
        Assert.True(f.SupportsDc09Transmitter)
        Assert.False(f.HasHighResScreen)
    End Sub

    <Fact>
    Public Sub Iris4ModelHasTheHighResolutionScreen()
        Dim f As New ClsDiallerFeatures("IRIS-4 440", "1.0.0")
        Assert.True(f.IsIris4)
        Assert.True(f.HasHighResScreen)
    End Sub

    <Fact>
    Public Sub OlderFirmwareLacksTheNewerFeatures()
        Dim f As New ClsDiallerFeatures("Iris Touch 440 NG", "1.0.0")
        Assert.True(f.IsTouchNG)
        Assert.False(f.SupportsDc09Transmitter)
    End Sub

    <Fact>
    Public Sub VersionsCompareNumericallyPartByPart()
        ' Parts compare as numbers, so 10 beats 9, whereas a string compare would rank 4.10 below
        ' 4.9. A missing part counts as 0, which makes 4.9 equal to 4.9.0 but lower than 4.9.1.
        Assert.True("4.10.0".VersionGreaterThanOrEqualTo("4.9.0"))
        Assert.False("4.9.0".VersionGreaterThanOrEqualTo("4.10.0"))
        Assert.True("4.9".VersionGreaterThanOrEqualTo("4.9.0"))
        Assert.False("4.9".VersionGreaterThanOrEqualTo("4.9.1"))
    End Sub

    <Fact>
    Public Sub IsHexAcceptsOnlyHexDigitsAndTheEmptyKey()
        ' An empty key counts as hex, while the 0x prefix fails because x is not a hex digit.
        Assert.True(IsHex(""))
        Assert.True(IsHex("09afAF"))
        Assert.False(IsHex("0x12"))
    End Sub

    <Fact>
    Public Sub ValidationRules()
        Dim v As New ClsValidation
        Dim ip As String = "192.168.1.10"
        Assert.True(v.ValidateIPConverttoNonDotted(ip))
        Assert.Equal("192168001010", ip)
        ip = "256.1.1.1"
        Assert.False(v.ValidateIPConverttoNonDotted(ip))
        Assert.True(v.ValidatePhoneNumber("01234567890"))
        Assert.False(v.ValidatePhoneNumber("+44 123"))
        ' Surrounding spaces are accepted but colon separators are not, and the twelve hex digits
        ' may mix upper and lower case.
        Assert.True(v.ValidateMAC(" 0A1b2C3d4E5f "))
        Assert.False(v.ValidateMAC("0A:1b:2C:3d:4E:5f"))
        ' A combined CID message needs the leading tilde, while the non-combined form is just the
        ' bare eight digits.
        Assert.True(v.ValidateCIDMessage("~313001001"))
        Assert.False(v.ValidateCIDMessage("313001001"))
        Assert.True(v.ValidateNonCombinedCIDMessage("13001001"))
        Assert.True(v.ValidateSimPin(""))
        Assert.False(v.ValidateSimPin("123456789"))
        ' By default the CR LF pair leaves one space, while passing False drops the tab with no
        ' space.
        Assert.Equal("a b", v.RemoveBadData("a" & vbCrLf & "b"))
        Assert.Equal("ab", v.RemoveBadData("a" & vbTab & "b", False))
    End Sub

    <Fact>
    Public Sub RC4MatchesThePublishedVectorAcrossSplitMessages()
        Dim key As Byte() = Encoding.ASCII.GetBytes("Key")
        Dim sender As New RC4(key)
        ' One sender keeps its key stream going across calls, so the two results joined equal a
        ' single pass over the whole text.
        Dim first As Byte() = sender.Encrypt(key, "Plain")
        Dim second As Byte() = sender.Encrypt(key, "text")
        Assert.Equal("BBF316E8D940AF0AD3", BitConverter.ToString(first.Concat(second).ToArray()).Replace("-", ""))
        Dim receiver As New RC4(key)
        Dim cipher As Byte() = first.Concat(second).ToArray()
        ' The receiver splits the ciphertext after two bytes, a different point from the sender's
        ' split, and still recovers the text, because each instance keeps its own stream position.
        Dim plain As String = Encoding.ASCII.GetString(receiver.Decrypt(key, cipher.Take(2).ToArray())) &
            Encoding.ASCII.GetString(receiver.Decrypt(key, cipher.Skip(2).ToArray()))
        Assert.Equal("Plaintext", plain)
    End Sub
End Class
