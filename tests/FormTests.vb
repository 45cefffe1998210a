Public Class FormTests
    Private Shared Function MachinePorts() As String()
        Return New Microsoft.VisualBasic.Devices.Ports().SerialPortNames.ToArray()
    End Function

    <Fact>
    Sub StartListsPortsAndShowsTheIpModel()
        Using d As New FormDriver
            Assert.Equal(MachinePorts(), d.Form.ComPort.Items.Cast(Of String).ToArray())
            Assert.Equal(0, d.Form.ComboBox1.SelectedIndex)
            Assert.True(d.Form.BIP_BOX.Visible)
            Assert.False(d.Form.BMSTP_BOX.Visible)
            Assert.Equal(0, d.Form.ETH_MODE.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Sub RefreshListsThePortsAgain()
        Using d As New FormDriver
            d.Form.ComPort.Items.Clear()
            d.Form.RefreshBut.PerformClick()
            Assert.Equal(MachinePorts(), d.Form.ComPort.Items.Cast(Of String).ToArray())
        End Using
    End Sub

    <Fact>
    Sub OpenAndClosePort()
        Using d As New FormDriver
            d.OpenPort()
            Assert.True(d.Form.SerialPort1.IsOpen)
            Assert.False(d.Form.OpenPortBut.Enabled)
            d.Form.ClosePortBut.PerformClick()
            Assert.False(d.Form.SerialPort1.IsOpen)
            Assert.True(d.Form.OpenPortBut.Enabled)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Sub OpenWithNoPortSelectedReportsTheError()
        Using d As New FormDriver
            d.Form.ComPort.SelectedIndex = -1
            d.Form.OpenPortBut.PerformClick()
            Assert.False(d.Form.SerialPort1.IsOpen)
            Assert.Equal({"Error Opening " & d.Form.SerialPort1.PortName}, d.Messages)
        End Using
    End Sub

    <Fact>
    Sub DeviceModelSwitchesTheSetupBox()
        Using d As New FormDriver
            d.Form.ComboBox1.SelectedIndex = 1
            Assert.True(d.Form.BMSTP_BOX.Visible)
            Assert.False(d.Form.BIP_BOX.Visible)
            Assert.Equal(New Drawing.Point(15, 284), d.Form.UNITS_BOX.Location)
            d.Form.ComboBox1.SelectedIndex = 0
            Assert.True(d.Form.BIP_BOX.Visible)
            Assert.False(d.Form.BMSTP_BOX.Visible)
            Assert.Equal(New Drawing.Point(15, 352), d.Form.UNITS_BOX.Location)
        End Using
    End Sub

    <Fact>
    Sub DhcpDisablesTheAddressBoxes()
        Using d As New FormDriver
            Dim boxes() As TextBox = {d.Form.IP1, d.Form.IP4, d.Form.SN2, d.Form.GW3, d.Form.DNS4}
            d.Form.ETH_MODE.SelectedIndex = 1
            Assert.All(boxes, Sub(b) Assert.False(b.Enabled))
            d.Form.ETH_MODE.SelectedIndex = 0
            Assert.All(boxes, Sub(b) Assert.True(b.Enabled))
        End Using
    End Sub
End Class
