' A Windows Forms tool that drives a device over a serial port with short text commands (R/W MAC,
' BAUD, BIP, UNITS) and shows the replies in the form's controls. Each command button writes a
' command and sets that command's flag to 1 for a read or 2 for a write. DataReceived reads whole
' lines and hands each to ProcessData on the UI thread, which routes the line by whichever flags
' are set, fills fields or reports success, and clears the flag. A two-second timer counts ticks
' while a flag is nonzero and clears it with a timeout message on the fourth tick. The port must
' be opened before any command, or the buttons only report that it is closed.
Imports System
Imports System.Threading
Imports System.IO.Ports
Imports System.Text

Public Class Form1
    ''' <summary>
    ''' Per-command state shared by the click handlers, ProcessData and Timer1_Tick: 0 means idle, 1
    ''' means a read reply is awaited and 2 means a write reply is awaited. ProcessData marshals to
    ''' the UI thread, so all of these run on that one thread.
    ''' </summary>
    Private mac_flag As Short
    Private baud_flag As Short
    Private BIP_flag As Short
    Private unit_flag As Short

    ''' <summary>
    ''' Timer tick counters, one per flag; each grows while its flag is nonzero and drops back to 0
    ''' as soon as the flag is 0.
    ''' </summary>
    Private BIP_timeout, MSTP_mac_timeout, MSTP_baud_timeout, unit_timeout As Short
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ComPort.Items.Clear()
        For Each port As String In My.Computer.Ports.SerialPortNames
            ComPort.Items.Add(port)
        Next
        ' Setting these indexes runs the SelectedIndexChanged handlers, which pick the BIP or MSTP
        ' panel and enable the address boxes for static mode.
        ComboBox1.SelectedIndex = 0
        TB_Mac.Text = 0
        TB_Baudrate.Text = 0

        mac_flag = 0
        baud_flag = 0
        BIP_flag = 0

        ETH_MODE.SelectedIndex = 0

        Timer1.Interval = 2000
        Timer1.Start()
        ClosePortBut.Enabled = True
    End Sub


    Private Sub RefreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshBut.Click
        ComPort.Items.Clear()
        For Each port As String In My.Computer.Ports.SerialPortNames
            ComPort.Items.Add(port)
        Next
    End Sub
    Private Sub OpenPortBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPortBut.Click

        Try
            ' The port is closed first because the port name cannot be changed while it is open,
            ' so reopening also switches to a newly selected port.
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
            SerialPort1.StopBits = StopBits.One
            SerialPort1.Parity = Parity.None
            SerialPort1.BaudRate = 115200
            ' With no port selected this assignment throws, and the Catch shows the previous
            ' PortName, which may still be the default name.
            SerialPort1.PortName = ComPort.SelectedItem
            SerialPort1.Encoding = System.Text.Encoding.GetEncoding(1252)
            SerialPort1.Open()
            OpenPortBut.Enabled = False
            ClosePortBut.Enabled = True

        Catch ex As Exception

            MsgBox("Error Opening " & SerialPort1.PortName)
        End Try


    End Sub

    Private Sub ClosePortBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClosePortBut.Click
        SerialPort1.Close()
        OpenPortBut.Enabled = True
        ClosePortBut.Enabled = False

    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread. ReadLine blocks until a line feed arrives, so a partial line
    ''' waits there; any carriage return before the line feed stays in the text, which is why the
    ''' replies are compared after Trim.
    ''' </summary>
    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Dim text As String

        While Not SerialPort1.BytesToRead = 0
            text = SerialPort1.ReadLine()
            ProcessData(text)
        End While


    End Sub
    ''' <summary>
    ''' Invoke waits until the UI thread has handled the line. The flag blocks are independent, so
    ''' one line is seen by every block whose flag is set.
    ''' </summary>
    Private Sub ProcessData(ByVal text As String)

        If InvokeRequired Then
            Invoke(New Action(Of String)(AddressOf ProcessData), New Object() {text})
            Return
        End If

        ' A read takes the first line after the request as the value, unchecked.
        If mac_flag = 1 Then
            TB_Mac.Text = text
            mac_flag = 0
        ElseIf mac_flag = 2 Then
            ' "OK" reports success but leaves the flag at 2, so the wait goes on for the
            ' power-cycle line that clears it; if that line never comes, the timer clears it with
            ' a timeout message.
            If text.Trim = "OK" Then
                MsgBox("Write MAC Success")
            ElseIf text.Trim = "Please cycle the power!!" Then
                MsgBox(text.Trim)
                mac_flag = 0
            End If
        End If

        If baud_flag = 1 Then
            TB_Baudrate.Text = text
            baud_flag = 0
        ElseIf baud_flag = 2 Then
            If text.Trim = "OK" Then
                MsgBox("Write BAUD Success")
            ElseIf text.Trim = "Please cycle the power" Then
                MsgBox(text.Trim)
                baud_flag = 0
            End If
        End If

        If BIP_flag = 1 Then
            Dim parts() As String

            If text.Trim = "Ethernet Setup: Static IP Mode" Then
                ' Changing ETH_MODE here also runs its handler, so DHCP mode disables the boxes
                ' that the following lines fill.
                ETH_MODE.SelectedIndex = 0
            ElseIf text.Trim = "Ethernet Setup: DHCP Mode" Then
                ETH_MODE.SelectedIndex = 1
            End If


            If text.StartsWith("IP Address") Then
                parts = text.Split(".")
                IP1.Text = parts(0).Substring(11)
                IP2.Text = parts(1)
                IP3.Text = parts(2)
                IP4.Text = parts(3)
            ElseIf text.StartsWith("Subnet Mask") Then
                parts = text.Split(".")
                SN1.Text = parts(0).Substring(12)
                SN2.Text = parts(1)
                SN3.Text = parts(2)
                SN4.Text = parts(3)
            ElseIf text.StartsWith("Default Gateway") Then
                parts = text.Split(".")
                GW1.Text = parts(0).Substring(16)
                GW2.Text = parts(1)
                GW3.Text = parts(2)
                GW4.Text = parts(3)
            ElseIf text.StartsWith("DNS IP") Then
                parts = text.Split(".")
                DNS1.Text = parts(0).Substring(7)
                DNS2.Text = parts(1)
                DNS3.Text = parts(2)
                DNS4.Text = parts(3)
                ' The DNS line is taken as the last one, so it ends the read; any line after it is
                ' no longer routed here.
                BIP_flag = 0
            End If
        ElseIf BIP_flag = 2 Then
            ' Either reply completes a write, whichever mode was sent.
            If text.Trim = "DHCP Mode Enabled" Or text.Trim = "Static IP Set" Then
                BIP_flag = 0
                MsgBox("BIP Write Success")
            End If
        End If

        ' A single line of four space-separated fields, each a letter, one separator character and
        ' an index, e.g. "P:2 T:0 S:1 R:3" sets Unit_P to index 2 and Unit_R to index 3.
        If unit_flag = 1 Then
            Dim parts() As String
            parts = text.Split(" ")

            If parts(0).Substring(0, 1) = "P" Then
                Unit_P.SelectedIndex = parts(0).Substring(2)
            End If

            If parts(1).Substring(0, 1) = "T" Then
                Unit_T.SelectedIndex = parts(1).Substring(2)
            End If

            If parts(2).Substring(0, 1) = "S" Then
                Unit_S.SelectedIndex = parts(2).Substring(2)
            End If

            If parts(3).Substring(0, 1) = "R" Then
                Unit_R.SelectedIndex = parts(3).Substring(2)
                ' Only a fourth field beginning with R ends the read; otherwise the timer ends it.
                unit_flag = 0
            End If

        ElseIf unit_flag = 2 Then

            ' Any reply other than "Units Set" is shown as it is and still ends the wait.
            If text.Trim() = "Units Set" Then
                unit_flag = 0
                MsgBox("Units Write Success")
            Else
                MsgBox(text)
                unit_flag = 0
            End If

        End If

    End Sub
    ''' <summary>
    ''' Index 0 shows the BIP panel and any other index shows the MSTP panel; the units box moves so
    ''' it sits below whichever panel is visible.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 0 Then
            BMSTP_BOX.Visible = False
            BIP_BOX.Visible = True
            UNITS_BOX.Location = New Point(15, 352)
        Else
            BMSTP_BOX.Visible = True
            BIP_BOX.Visible = False
            UNITS_BOX.Location = New Point(15, 284)
        End If
    End Sub

    Private Sub ETH_MODE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ETH_MODE.SelectedIndexChanged
        Dim allTextBox() As TextBox = {IP1, IP2, IP3, IP4, SN1, SN2, SN3, SN4, GW1, GW2, GW3, GW4, DNS1, DNS2, DNS3, DNS4}

        ' Static mode (index 0) enables manual address entry; DHCP leaves the device to get its
        ' addresses, so the boxes are disabled.
        If ETH_MODE.SelectedIndex = 0 Then
            For Each textBox As TextBox In allTextBox
                textBox.Enabled = True
            Next
        Else
            For Each textBox As TextBox In allTextBox
                textBox.Enabled = False
            Next
        End If
    End Sub

    Private Sub ReadMACBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadMACBut.Click
        Dim cmd As String = "R MAC" & Chr(10)

        If SerialPort1.IsOpen Then
            ' Setting the flag before or after Write makes no difference: the reply can only reach
            ' ProcessData once this handler returns and the UI thread is free.
            mac_flag = 1
            SerialPort1.Write(cmd)
        Else
            MsgBox("COM Port is closed")
        End If

    End Sub

    Private Sub WriteMACBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteMACBut.Click
        Dim cmd As String
        Dim MAC As UInt16

        ' TryParse rejects empty, negative and non-numeric text, so only 0 to 127 is accepted; the
        ' box text is what gets sent.
        If Not UInt16.TryParse(TB_Mac.Text, MAC) OrElse MAC > 127 Then
            MsgBox("MAC Address Not Valid")
        Else
            cmd = "W MAC " & TB_Mac.Text

            If SerialPort1.IsOpen Then
                mac_flag = 2
                SerialPort1.Write(cmd)
            Else
                MsgBox("COM Port is closed")
            End If

        End If


    End Sub

    Private Sub ReadBaudBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadBaudBut.Click
        Dim cmd As String = "R BAUD" & Chr(10)


        If SerialPort1.IsOpen Then
            SerialPort1.Write(cmd)
            baud_flag = 1
        Else
            MsgBox("COM Port is closed")
        End If
    End Sub

    Private Sub WriteBaudBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteBaudBut.Click
        Dim cmd As String
        Dim BAUD As UInt16

        ' Only these five values are accepted; anything else, including text that does not parse,
        ' shows the error.
        If UInt16.TryParse(TB_Baudrate.Text, BAUD) AndAlso (BAUD = 96 Or BAUD = 192 Or BAUD = 384 Or BAUD = 576 Or BAUD = 768) Then
            cmd = "W BAUD " & TB_Baudrate.Text
            If SerialPort1.IsOpen Then
                SerialPort1.Write(cmd)
                baud_flag = 2
            Else
                MsgBox("COM Port is closed")
            End If
        Else
            MsgBox("BaudRaud Not Valid")
        End If
    End Sub

    Private Sub BIP_Read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BIP_Read.Click
        Dim cmd As String = "R BIP"
        If SerialPort1.IsOpen Then
            SerialPort1.Write(cmd)
            BIP_flag = 1
        Else
            MsgBox("COM Port is closed")
        End If

    End Sub

    Private Sub BIP_Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BIP_Write.Click
        Dim cmd As String
        Dim skipped As Boolean

        Dim allTextBox1() As TextBox = {IP2, IP3, IP4}
        Dim allTextBox2() As TextBox = {SN2, SN3, SN4}
        Dim allTextBox3() As TextBox = {GW2, GW3, GW4}
        Dim allTextBox4() As TextBox = {DNS2, DNS3, DNS4}

        Dim allTextBox5() As TextBox = {IP1, IP2, IP3, IP4, SN1, SN2, SN3, SN4, GW1, GW2, GW3, GW4, DNS1, DNS2, DNS3, DNS4}

        skipped = False

        ' Static mode checks and sends all four addresses; DHCP mode sends only the mode.
        If ETH_MODE.SelectedIndex = 0 Then

            For Each textBox As TextBox In allTextBox5
                ' Val gives 0 for text that is not numeric, so only values above 255 are rejected
                ' and the loop stops at the first one.
                If Val(textBox.Text) > 255 Then
                    MsgBox(textBox.Name & " is out of range. Please make sure each segment/octet is within 0-255")
                    skipped = True
                    Exit For
                End If
            Next

            If skipped = False Then
                'IP address
                cmd = "W BIP Mode:0 " & "IP:" & IP1.Text.Trim()
                For Each textbox As TextBox In allTextBox1
                    cmd = cmd & "." & textbox.Text.Trim()
                Next
                'Subnet Mask
                cmd = cmd & " SN:" & SN1.Text.Trim()
                For Each textbox As TextBox In allTextBox2
                    cmd = cmd & "." & textbox.Text.Trim()
                Next
                'Gateway
                cmd = cmd & " GW:" & GW1.Text.Trim()
                For Each textbox As TextBox In allTextBox3
                    cmd = cmd & "." & textbox.Text.Trim()
                Next
                'DNS IP 
                cmd = cmd & " DNS:" & DNS1.Text.Trim()
                For Each textbox As TextBox In allTextBox4
                    cmd = cmd & "." & textbox.Text.Trim()
                Next

                If SerialPort1.IsOpen Then
                    SerialPort1.Write(cmd)
                    BIP_flag = 2
                Else
                    MsgBox("COM Port is closed")
                End If
            End If

        ElseIf ETH_MODE.SelectedIndex = 1 Then
            cmd = "W BIP Mode:1" & Chr(10)
            If SerialPort1.IsOpen Then
                SerialPort1.Write(cmd)
                BIP_flag = 2
            Else
                MsgBox("COM Port is closed")
            End If
        End If

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The Short flags convert to Boolean, so any nonzero value counts as a pending command.
        If BIP_flag Then
            BIP_timeout += 1
        Else
            BIP_timeout = 0
        End If
        If mac_flag Then
            MSTP_mac_timeout += 1
        Else
            MSTP_mac_timeout = 0
        End If
        If baud_flag Then
            MSTP_baud_timeout += 1
        Else
            MSTP_baud_timeout = 0
        End If
        If unit_flag Then
            unit_timeout += 1
        Else
            unit_timeout = 0
        End If

        ' With a 2000 ms interval the fourth tick comes 6 to 8 seconds after the command,
        ' depending on where the first tick falls; the message names read or write from the flag
        ' value.
        If BIP_timeout = 4 Then
            If BIP_flag = 1 Then
                MsgBox("BIP Read Timeout")
            End If
            If BIP_flag = 2 Then
                MsgBox("BIP Write Timeout")
            End If
            BIP_flag = 0
            BIP_timeout = 0
        End If

        If MSTP_mac_timeout = 4 Then
            If mac_flag = 1 Then
                MsgBox("MSTP Read MAC Timeout")
            End If
            If mac_flag = 2 Then
                MsgBox("MSTP Write MAC Timeout")
            End If
            mac_flag = 0
            MSTP_mac_timeout = 0
        End If

        If MSTP_baud_timeout = 4 Then
            If baud_flag = 1 Then
                MsgBox("MSTP Read BAUD Timeout")
            End If
            If baud_flag = 2 Then
                MsgBox("MSTP Write BAUD Timeout")
            End If
            baud_flag = 0
            MSTP_baud_timeout = 0
        End If

        If unit_timeout = 4 Then
            If unit_flag = 1 Then
                MsgBox("Units Read Timeout")
            End If
            If unit_flag = 2 Then
                MsgBox("Units Write Timeout")
            End If
            unit_flag = 0
            unit_timeout = 0
        End If

    End Sub

    Private Sub Unit_Read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unit_Read.Click
        Dim cmd As String = "R UNITS" & Chr(10)
        If SerialPort1.IsOpen Then
            unit_flag = 1
            SerialPort1.Write(cmd)
        Else
            MsgBox("COM Port is closed")
        End If

    End Sub

    Private Sub Unit_Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unit_Write.Click
        Dim cmd As String

        ' SelectedIndex is sent as a number and is -1 for a combo box with nothing selected; the
        ' format matches what the units read parses.
        cmd = "W UNITS " & "P:" & Unit_P.SelectedIndex
        cmd = cmd & " T:" & Unit_T.SelectedIndex
        cmd = cmd & " S:" & Unit_S.SelectedIndex
        cmd = cmd & " R:" & Unit_R.SelectedIndex & Chr(10)

        If SerialPort1.IsOpen Then
            SerialPort1.Write(cmd)
            unit_flag = 2
        Else
            MsgBox("COM Port is closed")
        End If
    End Sub
End Class
