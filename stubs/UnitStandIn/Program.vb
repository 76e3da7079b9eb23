' UnitStandIn: a stand-in for the alarm-dialler unit. The unit is a device and is not rebuilt; this small
' program plays its part so that IRIS Toolbox can be run and tested here. It is not part of the product.
' It calls in to the program's TCP listener like a unit, takes the link key (AT%M15), answers AT commands
' from a store of registers that starts from seed.txt (what the program writes can be read back), and
' streams diagnostics, remote-screen frames and the event log. It prints every command and its answer.
' Start: mono UnitStandIn.exe [host, default 127.0.0.1] [port, default 51292] [seed file, default seed.txt beside the exe]
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports UnitStandIn.Renbelia.Dialler.Security

Module Program
    ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
    ''' <summary>One writer at a time, so replies and streamed data keep their order on the RC4 stream.</summary>
    ReadOnly Gate As New Object
    ReadOnly Seed As New Dictionary(Of String, String)
    ReadOnly EventLog As New List(Of String)
    Dim store As Dictionary(Of String, String)
    Dim link As NetworkStream
    Dim key As Byte()
    Dim sendRc4, receiveRc4 As RC4
    ''' <summary>What is being streamed: "", "diag", "mmi" or "log"; streamStep counts 100 ms ticks.</summary>
    Dim stream As String = ""
    Dim streamStep As Integer
    Dim holdOk, resetAsked As Boolean

    Sub Main(args As String())
        Dim host = If(args.Length > 0, args(0), "127.0.0.1")
        Dim port = If(args.Length > 1, CInt(args(1)), 51292)
        Dim seedFile = If(args.Length > 2, args(2), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.txt"))
        For Each raw In IO.File.ReadAllLines(seedFile)
            ' "name=value" lines; "# " starts a comment (#1S37=... is a register); LOG= lines are the event log.
            Dim t = raw.Trim()
            Dim eq = t.IndexOf("="c)
            If t.StartsWith("# ") OrElse eq < 1 Then Continue For
            Dim name = t.Substring(0, eq).Trim().ToUpperInvariant(), value = t.Substring(eq + 1).Trim()
            If name = "LOG" Then EventLog.Add(value) Else Seed(name) = value
        Next
        store = New Dictionary(Of String, String)(Seed)
        Console.WriteLine("Unit stand-in: " & store.Count & " registers from " & seedFile)
        Dim streamer As New Thread(AddressOf StreamLoop) With {.IsBackground = True}
        streamer.Start()
        Do
            Try
                Console.WriteLine("Calling in to " & host & ":" & port)
                Using client As New TcpClient(host, port)
                    Session(client)
                End Using
                Console.WriteLine("Link closed")
            Catch ex As Exception
                Console.WriteLine("No link: " & ex.Message)
            End Try
            SyncLock Gate
                link = Nothing : key = Nothing : stream = ""
            End SyncLock
            Thread.Sleep(5000)
        Loop
    End Sub

    ''' <summary>Reads command lines from one call until the link drops or the unit is reset.</summary>
    Sub Session(client As TcpClient)
        Dim net = client.GetStream()
        SyncLock Gate
            link = net : resetAsked = False
            AddEvent("Link up to " & client.Client.RemoteEndPoint.ToString())
        End SyncLock
        Dim pending = ""
        Dim buffer(8191) As Byte
        Do
            ' A line without CR LF at the end of what has come is taken after half a second of quiet.
            If pending <> "" AndAlso Not client.Client.Poll(500000, SelectMode.SelectRead) Then
                If pending.Trim() <> "" Then Answer(pending.Trim())
                pending = "" : Continue Do
            End If
            Dim n = net.Read(buffer, 0, buffer.Length)
            If n = 0 Then Return
            Dim chunk(n - 1) As Byte
            Array.Copy(buffer, chunk, n)
            If key IsNot Nothing Then chunk = receiveRc4.Decrypt(key, chunk)
            pending &= Latin1.GetString(chunk)
            Dim cut = NextCut(pending)
            While cut >= 0
                Dim line = pending.Substring(0, cut).Trim()
                pending = pending.Substring(cut).TrimStart(ChrW(13), ChrW(10))
                Dim plain = key Is Nothing
                If line <> "" Then Answer(line)
                ' Bytes that came after AT%M15 in the same chunk were already encrypted.
                If plain AndAlso key IsNot Nothing Then pending = Latin1.GetString(receiveRc4.Decrypt(key, Latin1.GetBytes(pending)))
                If resetAsked Then Return
                cut = NextCut(pending)
            End While
        Loop
    End Sub

    ''' <summary>Where the first command ends: at CR or LF, or where a new "AT" starts outside quotes; -1 if not yet.</summary>
    Function NextCut(text As String) As Integer
        Dim quote As Char = Nothing
        For i = 0 To text.Length - 1
            Dim c = text(i)
            If c = vbCr OrElse c = vbLf Then Return i
            If quote <> Nothing Then
                If c = quote Then quote = Nothing
            ElseIf c = """"c OrElse c = "'"c Then
                quote = c
            ElseIf i > 0 AndAlso c = "A"c AndAlso i + 1 < text.Length AndAlso text(i + 1) = "T"c Then
                Return i
            End If
        Next
        Return -1
    End Function

    Sub Answer(line As String)
        SyncLock Gate
            Dim reply As String
            If key Is Nothing AndAlso line.ToUpperInvariant().StartsWith("AT%M15=") Then
                Dim hex = line.Substring(7).Trim(""""c, "'"c)
                Try
                    Dim k(hex.Length \ 2 - 1) As Byte
                    For i = 0 To k.Length - 1
                        k(i) = Convert.ToByte(hex.Substring(2 * i, 2), 16)
                    Next
                    Send("ACCEPTED" & vbCrLf)
                    key = k : sendRc4 = New RC4(k) : receiveRc4 = New RC4(k)
                    reply = "ACCEPTED (RC4 from here on)"
                Catch ex As Exception
                    reply = "ERROR" & vbCrLf
                    Send(reply)
                End Try
            Else
                reply = Run(line)
                Send(reply)
            End If
            Console.WriteLine("<- " & line)
            Console.WriteLine("-> " & If(reply = "", "(nothing yet)", reply.Replace(vbCrLf, "|")))
        End SyncLock
    End Sub

    ''' <summary>Runs the sub-commands of one line: values in order then OK, or ERROR if any fails.</summary>
    Function Run(line As String) As String
        holdOk = False
        If Not line.ToUpperInvariant().StartsWith("AT") Then Return "ERROR" & vbCrLf
        Dim out As New StringBuilder
        Dim p = 2
        While p < line.Length
            Dim start = p
            Dim c = line(p)
            p += 1
            If c = " "c Then Continue While
            If "%&!#^*".IndexOf(c) >= 0 Then
                While p < line.Length AndAlso Char.IsLetterOrDigit(line(p))
                    p += 1
                End While
                If p = start + 1 Then Continue While ' a lone prefix, such as a trailing %, is ignored
            ElseIf Char.IsLetter(c) Then
                While p < line.Length AndAlso Char.IsDigit(line(p))
                    p += 1
                End While
            Else
                Return "ERROR" & vbCrLf
            End If
            Dim name = line.Substring(start, p - start).ToUpperInvariant()
            If p < line.Length AndAlso line(p) = "?"c Then
                p += 1
                If Not store.ContainsKey(name) Then Return "ERROR" & vbCrLf
                out.Append(store(name) & vbCrLf)
            ElseIf p < line.Length AndAlso line(p) = "="c Then
                p += 1
                If Not Assign(name, ReadValue(line, p)) Then Return "ERROR" & vbCrLf
            Else
                Dim said = Act(name)
                If said Is Nothing Then Return "ERROR" & vbCrLf
                out.Append(said)
            End If
        End While
        Return out.ToString() & If(holdOk, "", "OK" & vbCrLf)
    End Function

    ''' <summary>A quoted value (" or ') without its quotes, or a bare value up to the next sub-command.</summary>
    Function ReadValue(line As String, ByRef p As Integer) As String
        Dim start = p
        If p < line.Length AndAlso (line(p) = """"c OrElse line(p) = "'"c) Then
            Dim close = line.IndexOf(line(p), p + 1)
            If close < 0 Then close = line.Length
            p = Math.Min(close + 1, line.Length)
            Return line.Substring(start + 1, close - start - 1)
        End If
        While p < line.Length AndAlso "%&!#^".IndexOf(line(p)) < 0
            p += 1
        End While
        Return line.Substring(start, p - start).Trim()
    End Function

    Function Assign(name As String, value As String) As Boolean
        Select Case name
            Case "%M2" ' log in: only the stored password (%M1) is accepted
                Return value = Reg("%M1")
            Case "%M1"
                AddEvent("Password changed")
            Case "%I1" ' 0 stops any stream, 31 and 132 send screen frames, anything else diagnostics
                Dim n = CInt(Val(value))
                stream = If(n = 0, "", If(n = 31 OrElse n = 132, "mmi", "diag"))
                streamStep = 0
        End Select
        store(name) = value
        Return True
    End Function

    ''' <summary>A sub-command without ? or =: its text (may be ""), or Nothing for ERROR.</summary>
    Function Act(name As String) As String
        Select Case name
            Case "&F9", "&F10"
                store = New Dictionary(Of String, String)(Seed)
                stream = ""
                AddEvent("Factory default")
            Case "&F11"
                AddEvent("Security key defaulted")
            Case "&T15" ' answered, then the link is dropped and the unit calls in again
                AddEvent("Reset")
                resetAsked = True : stream = ""
            Case "&V30" ' the stream sends the log lines and then OK
                stream = "log" : streamStep = 0 : holdOk = True
            Case "&V31"
                If stream = "log" Then stream = ""
            Case "&V"
                Return String.Join("", store.Select(Function(r) r.Key & "=" & r.Value & vbCrLf))
            Case Else
                If name.StartsWith("I") Then Return If(store.ContainsKey(name), store(name) & vbCrLf, Nothing)
        End Select
        Return ""
    End Function

    Function Reg(name As String) As String
        Dim value As String = Nothing
        Return If(store.TryGetValue(name, value), value, "")
    End Function

    Sub AddEvent(text As String)
        EventLog.Add(Now.ToString("dd/MM/yyyy HH:mm:ss") & " " & text)
    End Sub

    Sub Send(text As String)
        Send(Latin1.GetBytes(text))
    End Sub

    Sub Send(data As Byte())
        If link Is Nothing OrElse data.Length = 0 Then Return
        If key IsNot Nothing Then data = sendRc4.Encrypt(key, data)
        link.Write(data, 0, data.Length)
    End Sub

    ''' <summary>Every 100 ms: a diagnostic line every 0.5 s, a screen frame every 1 s, or the next event log line.</summary>
    Sub StreamLoop()
        Do
            Thread.Sleep(100)
            SyncLock Gate
                Try
                    If link Is Nothing OrElse stream = "" Then Continue Do
                    streamStep += 1
                    Select Case stream
                        Case "diag"
                            If streamStep Mod 5 = 0 Then
                                Dim text = Now.ToString("HH:mm:ss") & " DIAG" & Reg("%I1") & " ETH " & Reg("%I21") & " GPRS " & Reg("%G7") &
                                           " CSQ " & Reg("%G6") & " PSTN " & Reg("!P23") & " POLL " & Reg("%I23") & vbCrLf
                                Send(text)
                                Console.WriteLine("-> " & text.TrimEnd())
                            End If
                        Case "mmi"
                            If streamStep Mod 10 = 3 Then
                                Dim frame = ScreenFrame()
                                Send(frame)
                                Console.WriteLine("-> MMI-> + " & frame.Length - 5 & " bytes")
                            End If
                        Case "log"
                            If streamStep <= EventLog.Count Then
                                Send(EventLog(streamStep - 1) & vbCrLf)
                            Else
                                Send("OK" & vbCrLf)
                                Console.WriteLine("-> " & EventLog.Count & " event log lines|OK")
                                stream = ""
                            End If
                    End Select
                Catch ex As Exception
                    Console.WriteLine("Stream stopped: " & ex.Message)
                    stream = ""
                End Try
            End SyncLock
        Loop
    End Sub

    Const Glyphs As String = " 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ:.-/"
    ''' <summary>3x5 font: five octal digits a glyph, one a row from the top, 4 = left pixel, 1 = right pixel.</summary>
    ReadOnly Shapes As String() = ("00000 75557 26227 71747 71317 55711 74717 74757 71122 75757 75717 " &
        "25755 65656 34443 65556 74647 74644 34553 55755 72227 11152 55655 44447 57755 65555 25552 65644 " &
        "25563 65655 34216 72222 55557 55552 55775 55255 55222 71247 02020 00002 00700 11244").Split(" "c)

    ''' <summary>
    ''' "MMI->" and the screen: 128x64 (1024 bytes), or 256x128 (4096 bytes) when %I1 is 132. Rows top to
    ''' bottom, left to right, one bit a pixel, most significant bit first, 1 = pixel on. It shows five
    ''' rows of 16 characters from the store: the unit's name, account, link status and the time.
    ''' </summary>
    Function ScreenFrame() As Byte()
        Dim width = If(Val(Reg("%I1")) = 132, 256, 128), scale = width \ 64
        Dim screen(width * width \ 16 - 1) As Byte
        Dim rows = {Reg("I3"), "ACCOUNT " & Reg("%I13"), "ETH " & Reg("%I21") & " GPRS " & Reg("%G7"),
                    "CSQ " & Reg("%G6") & " POLL " & Reg("%I23"), Now.ToString("HH:mm:ss")}
        For r = 0 To rows.Length - 1
            For i = 0 To Math.Min(rows(r).Length, 16) - 1
                Dim g = Glyphs.IndexOf(Char.ToUpperInvariant(rows(r)(i)))
                If g < 0 Then Continue For
                For y = 0 To 5 * scale - 1
                    For x = 0 To 3 * scale - 1
                        If ((AscW(Shapes(g)(y \ scale)) - 48) >> (2 - x \ scale) And 1) = 1 Then
                            Dim pixel = (scale + r * 6 * scale + y) * width + i * 4 * scale + x
                            screen(pixel \ 8) = screen(pixel \ 8) Or CByte(&H80 >> (pixel Mod 8))
                        End If
                    Next
                Next
            Next
        Next
        Return Latin1.GetBytes("MMI->").Concat(screen).ToArray()
    End Function
End Module
