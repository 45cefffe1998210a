' Stand-in for the weather-station device behind the USB port, reached through the stand-in
' SerialPort.vb. It keeps its settings in memory, takes each command the port hands it, and
' answers in the lines that Form1.ProcessData reads, each ending in CR LF.
Friend Class WeatherStation
    Private Mac As Integer = 1
    Private Baud As Integer = 384
    Private Dhcp As Boolean
    Private Shared ReadOnly AddressKeys() As String = {"IP", "SN", "GW", "DNS"}
    Private Shared ReadOnly AddressNames() As String = {"IP Address", "Subnet Mask", "Default Gateway", "DNS IP"}
    Private ReadOnly Addresses() As String = {"192.168.0.100", "255.255.255.0", "192.168.0.1", "192.168.0.1"}
    ' Each unit is an index into its combo on the form: P 0-2, T 0-1, S 0-3, R 0-1.
    Private Shared ReadOnly UnitKeys() As String = {"P", "T", "S", "R"}
    Private Shared ReadOnly UnitCounts() As Integer = {3, 2, 4, 2}
    Private ReadOnly Units() As Integer = {0, 0, 0, 0}

    Function Answer(ByVal command As String) As String
        Dim words() As String = command.Trim().Split(" "c)
        Dim lines As New List(Of String)
        Dim value As Integer

        Select Case String.Join(" ", words.Take(2))
            Case "R MAC"
                lines.Add(Mac)
            Case "W MAC"
                If words.Length = 3 AndAlso Integer.TryParse(words(2), value) AndAlso value >= 0 AndAlso value <= 127 Then
                    Mac = value
                    lines.AddRange({"OK", "Please cycle the power!!"})
                Else
                    lines.Add("Invalid MAC Address")
                End If
            Case "R BAUD"
                lines.Add(Baud)
            Case "W BAUD"
                If words.Length = 3 AndAlso Integer.TryParse(words(2), value) AndAlso {96, 192, 384, 576, 768}.Contains(value) Then
                    Baud = value
                    lines.AddRange({"OK", "Please cycle the power"})
                Else
                    lines.Add("Invalid Baud Rate")
                End If
            Case "R BIP"
                lines.Add("Ethernet Setup: " & If(Dhcp, "DHCP Mode", "Static IP Mode"))
                For i As Integer = 0 To 3
                    lines.Add(AddressNames(i) & ":" & Addresses(i))
                Next
            Case "W BIP"
                If words.Length = 3 AndAlso words(2) = "Mode:1" Then
                    Dhcp = True
                    lines.Add("DHCP Mode Enabled")
                ElseIf words.Length = 7 AndAlso words(2) = "Mode:0" Then
                    Dim given(3) As String
                    For i As Integer = 0 To 3
                        given(i) = words(3 + i).Substring(words(3 + i).IndexOf(":"c) + 1)
                        If Not words(3 + i).StartsWith(AddressKeys(i) & ":") OrElse Not IsAddress(given(i)) Then
                            lines.Add("Invalid " & AddressNames(i))
                            Exit For
                        End If
                    Next
                    If lines.Count = 0 Then
                        Dhcp = False
                        given.CopyTo(Addresses, 0)
                        lines.Add("Static IP Set")
                    End If
                Else
                    lines.Add("Invalid BIP Setting")
                End If
            Case "R UNITS"
                lines.Add(String.Join(" ", Enumerable.Range(0, 4).Select(Function(i) UnitKeys(i) & ":" & Units(i))))
            Case "W UNITS"
                Dim given(3) As Integer
                For i As Integer = 0 To 3
                    If words.Length <> 6 OrElse Not words(2 + i).StartsWith(UnitKeys(i) & ":") OrElse
                       Not Integer.TryParse(words(2 + i).Substring(2), given(i)) OrElse given(i) < 0 OrElse given(i) >= UnitCounts(i) Then
                        lines.Add("Invalid Unit " & UnitKeys(i))
                        Exit For
                    End If
                Next
                If lines.Count = 0 Then
                    given.CopyTo(Units, 0)
                    lines.Add("Units Set")
                End If
            Case Else
                lines.Add("Unknown Command")
        End Select

        Return String.Concat(lines.Select(Function(line) line & vbCrLf))
    End Function

    ' Four octets of 0-255.
    Private Shared Function IsAddress(ByVal text As String) As Boolean
        Dim octet As Byte
        Dim octets() As String = text.Split("."c)
        Return octets.Length = 4 AndAlso octets.All(Function(o) Byte.TryParse(o, octet))
    End Function
End Class
