<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.OpenPortBut = New System.Windows.Forms.Button()
        Me.ClosePortBut = New System.Windows.Forms.Button()
        Me.RefreshBut = New System.Windows.Forms.Button()
        Me.ComPort = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ReadMACBut = New System.Windows.Forms.Button()
        Me.WriteMACBut = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TB_Mac = New System.Windows.Forms.TextBox()
        Me.TB_Baudrate = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ReadBaudBut = New System.Windows.Forms.Button()
        Me.WriteBaudBut = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BMSTP_BOX = New System.Windows.Forms.GroupBox()
        Me.BIP_BOX = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DNS4 = New System.Windows.Forms.TextBox()
        Me.DNS3 = New System.Windows.Forms.TextBox()
        Me.DNS2 = New System.Windows.Forms.TextBox()
        Me.DNS1 = New System.Windows.Forms.TextBox()
        Me.BIP_Write = New System.Windows.Forms.Button()
        Me.BIP_Read = New System.Windows.Forms.Button()
        Me.ETH_MODE = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GW4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GW3 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GW2 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GW1 = New System.Windows.Forms.TextBox()
        Me.SN4 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SN3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SN2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SN1 = New System.Windows.Forms.TextBox()
        Me.IP4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.IP3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.IP2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.IP1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UNITS_BOX = New System.Windows.Forms.GroupBox()
        Me.Unit_R = New System.Windows.Forms.ComboBox()
        Me.Unit_S = New System.Windows.Forms.ComboBox()
        Me.Unit_T = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Unit_P = New System.Windows.Forms.ComboBox()
        Me.Unit_Write = New System.Windows.Forms.Button()
        Me.Unit_Read = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.BMSTP_BOX.SuspendLayout()
        Me.BIP_BOX.SuspendLayout()
        Me.UNITS_BOX.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenPortBut
        '
        Me.OpenPortBut.Location = New System.Drawing.Point(75, 65)
        Me.OpenPortBut.Name = "OpenPortBut"
        Me.OpenPortBut.Size = New System.Drawing.Size(66, 24)
        Me.OpenPortBut.TabIndex = 0
        Me.OpenPortBut.Text = "Open Port"
        Me.OpenPortBut.UseVisualStyleBackColor = True
        '
        'ClosePortBut
        '
        Me.ClosePortBut.Location = New System.Drawing.Point(165, 65)
        Me.ClosePortBut.Name = "ClosePortBut"
        Me.ClosePortBut.Size = New System.Drawing.Size(66, 24)
        Me.ClosePortBut.TabIndex = 1
        Me.ClosePortBut.Text = "Close Port"
        Me.ClosePortBut.UseVisualStyleBackColor = True
        '
        'RefreshBut
        '
        Me.RefreshBut.Location = New System.Drawing.Point(165, 24)
        Me.RefreshBut.Name = "RefreshBut"
        Me.RefreshBut.Size = New System.Drawing.Size(66, 24)
        Me.RefreshBut.TabIndex = 2
        Me.RefreshBut.Text = "Refresh"
        Me.RefreshBut.UseVisualStyleBackColor = True
        '
        'ComPort
        '
        Me.ComPort.FormattingEnabled = True
        Me.ComPort.Location = New System.Drawing.Point(75, 24)
        Me.ComPort.Name = "ComPort"
        Me.ComPort.Size = New System.Drawing.Size(66, 21)
        Me.ComPort.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "MAC Address:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Baud Rate:"
        '
        'ReadMACBut
        '
        Me.ReadMACBut.Location = New System.Drawing.Point(157, 28)
        Me.ReadMACBut.Name = "ReadMACBut"
        Me.ReadMACBut.Size = New System.Drawing.Size(66, 28)
        Me.ReadMACBut.TabIndex = 6
        Me.ReadMACBut.Text = "Read"
        Me.ReadMACBut.UseVisualStyleBackColor = True
        '
        'WriteMACBut
        '
        Me.WriteMACBut.Location = New System.Drawing.Point(229, 28)
        Me.WriteMACBut.Name = "WriteMACBut"
        Me.WriteMACBut.Size = New System.Drawing.Size(65, 28)
        Me.WriteMACBut.TabIndex = 7
        Me.WriteMACBut.Text = "Write"
        Me.WriteMACBut.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComPort)
        Me.GroupBox1.Controls.Add(Me.RefreshBut)
        Me.GroupBox1.Controls.Add(Me.ClosePortBut)
        Me.GroupBox1.Controls.Add(Me.OpenPortBut)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 101)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "USB Communication"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Port:"
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 115200
        '
        'TB_Mac
        '
        Me.TB_Mac.Location = New System.Drawing.Point(78, 33)
        Me.TB_Mac.Name = "TB_Mac"
        Me.TB_Mac.Size = New System.Drawing.Size(73, 20)
        Me.TB_Mac.TabIndex = 9
        '
        'TB_Baudrate
        '
        Me.TB_Baudrate.Location = New System.Drawing.Point(78, 88)
        Me.TB_Baudrate.Name = "TB_Baudrate"
        Me.TB_Baudrate.Size = New System.Drawing.Size(73, 20)
        Me.TB_Baudrate.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(98, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "(0-127)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(75, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "(96, 192, 384, 576, 768)"
        '
        'ReadBaudBut
        '
        Me.ReadBaudBut.Location = New System.Drawing.Point(157, 83)
        Me.ReadBaudBut.Name = "ReadBaudBut"
        Me.ReadBaudBut.Size = New System.Drawing.Size(66, 28)
        Me.ReadBaudBut.TabIndex = 13
        Me.ReadBaudBut.Text = "Read"
        Me.ReadBaudBut.UseVisualStyleBackColor = True
        '
        'WriteBaudBut
        '
        Me.WriteBaudBut.Location = New System.Drawing.Point(229, 83)
        Me.WriteBaudBut.Name = "WriteBaudBut"
        Me.WriteBaudBut.Size = New System.Drawing.Size(65, 28)
        Me.WriteBaudBut.TabIndex = 14
        Me.WriteBaudBut.Text = "Write"
        Me.WriteBaudBut.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"CYLELIX-401 BACnet IP", "CYLELIX-402 BACnet MSTP"})
        Me.ComboBox1.Location = New System.Drawing.Point(96, 11)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox1.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Device:"
        '
        'BMSTP_BOX
        '
        Me.BMSTP_BOX.Controls.Add(Me.WriteMACBut)
        Me.BMSTP_BOX.Controls.Add(Me.Label1)
        Me.BMSTP_BOX.Controls.Add(Me.WriteBaudBut)
        Me.BMSTP_BOX.Controls.Add(Me.Label2)
        Me.BMSTP_BOX.Controls.Add(Me.ReadBaudBut)
        Me.BMSTP_BOX.Controls.Add(Me.ReadMACBut)
        Me.BMSTP_BOX.Controls.Add(Me.Label5)
        Me.BMSTP_BOX.Controls.Add(Me.TB_Mac)
        Me.BMSTP_BOX.Controls.Add(Me.Label4)
        Me.BMSTP_BOX.Controls.Add(Me.TB_Baudrate)
        Me.BMSTP_BOX.Location = New System.Drawing.Point(15, 140)
        Me.BMSTP_BOX.Name = "BMSTP_BOX"
        Me.BMSTP_BOX.Size = New System.Drawing.Size(303, 140)
        Me.BMSTP_BOX.TabIndex = 17
        Me.BMSTP_BOX.TabStop = False
        Me.BMSTP_BOX.Text = "BACnet MSTP Setup"
        '
        'BIP_BOX
        '
        Me.BIP_BOX.Controls.Add(Me.Label21)
        Me.BIP_BOX.Controls.Add(Me.DNS4)
        Me.BIP_BOX.Controls.Add(Me.DNS3)
        Me.BIP_BOX.Controls.Add(Me.DNS2)
        Me.BIP_BOX.Controls.Add(Me.DNS1)
        Me.BIP_BOX.Controls.Add(Me.BIP_Write)
        Me.BIP_BOX.Controls.Add(Me.BIP_Read)
        Me.BIP_BOX.Controls.Add(Me.ETH_MODE)
        Me.BIP_BOX.Controls.Add(Me.Label23)
        Me.BIP_BOX.Controls.Add(Me.Label19)
        Me.BIP_BOX.Controls.Add(Me.Label20)
        Me.BIP_BOX.Controls.Add(Me.Label22)
        Me.BIP_BOX.Controls.Add(Me.GW4)
        Me.BIP_BOX.Controls.Add(Me.Label15)
        Me.BIP_BOX.Controls.Add(Me.GW3)
        Me.BIP_BOX.Controls.Add(Me.Label16)
        Me.BIP_BOX.Controls.Add(Me.GW2)
        Me.BIP_BOX.Controls.Add(Me.Label17)
        Me.BIP_BOX.Controls.Add(Me.Label18)
        Me.BIP_BOX.Controls.Add(Me.GW1)
        Me.BIP_BOX.Controls.Add(Me.SN4)
        Me.BIP_BOX.Controls.Add(Me.Label11)
        Me.BIP_BOX.Controls.Add(Me.SN3)
        Me.BIP_BOX.Controls.Add(Me.Label12)
        Me.BIP_BOX.Controls.Add(Me.SN2)
        Me.BIP_BOX.Controls.Add(Me.Label13)
        Me.BIP_BOX.Controls.Add(Me.Label14)
        Me.BIP_BOX.Controls.Add(Me.SN1)
        Me.BIP_BOX.Controls.Add(Me.IP4)
        Me.BIP_BOX.Controls.Add(Me.Label10)
        Me.BIP_BOX.Controls.Add(Me.IP3)
        Me.BIP_BOX.Controls.Add(Me.Label9)
        Me.BIP_BOX.Controls.Add(Me.IP2)
        Me.BIP_BOX.Controls.Add(Me.Label7)
        Me.BIP_BOX.Controls.Add(Me.Label8)
        Me.BIP_BOX.Controls.Add(Me.IP1)
        Me.BIP_BOX.Location = New System.Drawing.Point(15, 140)
        Me.BIP_BOX.Name = "BIP_BOX"
        Me.BIP_BOX.Size = New System.Drawing.Size(303, 210)
        Me.BIP_BOX.TabIndex = 18
        Me.BIP_BOX.TabStop = False
        Me.BIP_BOX.Text = "BACnet IP Setup"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(17, 142)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "DNS IP:"
        '
        'DNS4
        '
        Me.DNS4.Location = New System.Drawing.Point(246, 139)
        Me.DNS4.Name = "DNS4"
        Me.DNS4.Size = New System.Drawing.Size(32, 20)
        Me.DNS4.TabIndex = 43
        '
        'DNS3
        '
        Me.DNS3.Location = New System.Drawing.Point(200, 139)
        Me.DNS3.Name = "DNS3"
        Me.DNS3.Size = New System.Drawing.Size(32, 20)
        Me.DNS3.TabIndex = 42
        '
        'DNS2
        '
        Me.DNS2.Location = New System.Drawing.Point(154, 139)
        Me.DNS2.Name = "DNS2"
        Me.DNS2.Size = New System.Drawing.Size(32, 20)
        Me.DNS2.TabIndex = 40
        '
        'DNS1
        '
        Me.DNS1.Location = New System.Drawing.Point(110, 139)
        Me.DNS1.Name = "DNS1"
        Me.DNS1.Size = New System.Drawing.Size(32, 20)
        Me.DNS1.TabIndex = 38
        '
        'BIP_Write
        '
        Me.BIP_Write.Location = New System.Drawing.Point(191, 172)
        Me.BIP_Write.Name = "BIP_Write"
        Me.BIP_Write.Size = New System.Drawing.Size(65, 28)
        Me.BIP_Write.TabIndex = 14
        Me.BIP_Write.Text = "Write"
        Me.BIP_Write.UseVisualStyleBackColor = True
        '
        'BIP_Read
        '
        Me.BIP_Read.Location = New System.Drawing.Point(52, 172)
        Me.BIP_Read.Name = "BIP_Read"
        Me.BIP_Read.Size = New System.Drawing.Size(66, 28)
        Me.BIP_Read.TabIndex = 13
        Me.BIP_Read.Text = "Read"
        Me.BIP_Read.UseVisualStyleBackColor = True
        '
        'ETH_MODE
        '
        Me.ETH_MODE.FormattingEnabled = True
        Me.ETH_MODE.Items.AddRange(New Object() {"Static IP Mode", "DHCP Mode"})
        Me.ETH_MODE.Location = New System.Drawing.Point(110, 24)
        Me.ETH_MODE.Name = "ETH_MODE"
        Me.ETH_MODE.Size = New System.Drawing.Size(113, 21)
        Me.ETH_MODE.TabIndex = 45
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(17, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Ethernet Mode: "
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(234, 143)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 13)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(188, 143)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(10, 13)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(145, 143)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(10, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "."
        '
        'GW4
        '
        Me.GW4.Location = New System.Drawing.Point(246, 112)
        Me.GW4.Name = "GW4"
        Me.GW4.Size = New System.Drawing.Size(32, 20)
        Me.GW4.TabIndex = 35
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(234, 116)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 13)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "."
        '
        'GW3
        '
        Me.GW3.Location = New System.Drawing.Point(200, 112)
        Me.GW3.Name = "GW3"
        Me.GW3.Size = New System.Drawing.Size(32, 20)
        Me.GW3.TabIndex = 34
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(188, 116)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(10, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "."
        '
        'GW2
        '
        Me.GW2.Location = New System.Drawing.Point(154, 112)
        Me.GW2.Name = "GW2"
        Me.GW2.Size = New System.Drawing.Size(32, 20)
        Me.GW2.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 115)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "Default Gateway:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(145, 116)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "."
        '
        'GW1
        '
        Me.GW1.Location = New System.Drawing.Point(110, 112)
        Me.GW1.Name = "GW1"
        Me.GW1.Size = New System.Drawing.Size(32, 20)
        Me.GW1.TabIndex = 30
        '
        'SN4
        '
        Me.SN4.Location = New System.Drawing.Point(246, 83)
        Me.SN4.Name = "SN4"
        Me.SN4.Size = New System.Drawing.Size(32, 20)
        Me.SN4.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(234, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "."
        '
        'SN3
        '
        Me.SN3.Location = New System.Drawing.Point(200, 83)
        Me.SN3.Name = "SN3"
        Me.SN3.Size = New System.Drawing.Size(32, 20)
        Me.SN3.TabIndex = 26
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(188, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(10, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "."
        '
        'SN2
        '
        Me.SN2.Location = New System.Drawing.Point(154, 83)
        Me.SN2.Name = "SN2"
        Me.SN2.Size = New System.Drawing.Size(32, 20)
        Me.SN2.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Subnet Mask:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(145, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(10, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "."
        '
        'SN1
        '
        Me.SN1.Location = New System.Drawing.Point(110, 83)
        Me.SN1.Name = "SN1"
        Me.SN1.Size = New System.Drawing.Size(32, 20)
        Me.SN1.TabIndex = 22
        '
        'IP4
        '
        Me.IP4.Location = New System.Drawing.Point(246, 56)
        Me.IP4.Name = "IP4"
        Me.IP4.Size = New System.Drawing.Size(32, 20)
        Me.IP4.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(234, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "."
        '
        'IP3
        '
        Me.IP3.Location = New System.Drawing.Point(200, 56)
        Me.IP3.Name = "IP3"
        Me.IP3.Size = New System.Drawing.Size(32, 20)
        Me.IP3.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(188, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "."
        '
        'IP2
        '
        Me.IP2.Location = New System.Drawing.Point(154, 56)
        Me.IP2.Name = "IP2"
        Me.IP2.Size = New System.Drawing.Size(32, 20)
        Me.IP2.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "IP Address:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(145, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "."
        '
        'IP1
        '
        Me.IP1.Location = New System.Drawing.Point(110, 56)
        Me.IP1.Name = "IP1"
        Me.IP1.Size = New System.Drawing.Size(32, 20)
        Me.IP1.TabIndex = 9
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'UNITS_BOX
        '
        Me.UNITS_BOX.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.UNITS_BOX.Controls.Add(Me.Unit_R)
        Me.UNITS_BOX.Controls.Add(Me.Unit_S)
        Me.UNITS_BOX.Controls.Add(Me.Unit_T)
        Me.UNITS_BOX.Controls.Add(Me.Label27)
        Me.UNITS_BOX.Controls.Add(Me.Label26)
        Me.UNITS_BOX.Controls.Add(Me.Label25)
        Me.UNITS_BOX.Controls.Add(Me.Label24)
        Me.UNITS_BOX.Controls.Add(Me.Unit_P)
        Me.UNITS_BOX.Controls.Add(Me.Unit_Write)
        Me.UNITS_BOX.Controls.Add(Me.Unit_Read)
        Me.UNITS_BOX.Location = New System.Drawing.Point(15, 352)
        Me.UNITS_BOX.Name = "UNITS_BOX"
        Me.UNITS_BOX.Size = New System.Drawing.Size(303, 139)
        Me.UNITS_BOX.TabIndex = 19
        Me.UNITS_BOX.TabStop = False
        Me.UNITS_BOX.Text = "Units Setup"
        '
        'Unit_R
        '
        Me.Unit_R.FormattingEnabled = True
        Me.Unit_R.Items.AddRange(New Object() {"inch", "mm"})
        Me.Unit_R.Location = New System.Drawing.Point(115, 107)
        Me.Unit_R.Name = "Unit_R"
        Me.Unit_R.Size = New System.Drawing.Size(66, 21)
        Me.Unit_R.TabIndex = 15
        '
        'Unit_S
        '
        Me.Unit_S.FormattingEnabled = True
        Me.Unit_S.Items.AddRange(New Object() {"mph", "m/s", "fps", "km/h"})
        Me.Unit_S.Location = New System.Drawing.Point(115, 80)
        Me.Unit_S.Name = "Unit_S"
        Me.Unit_S.Size = New System.Drawing.Size(66, 21)
        Me.Unit_S.TabIndex = 14
        '
        'Unit_T
        '
        Me.Unit_T.FormattingEnabled = True
        Me.Unit_T.Items.AddRange(New Object() {"°F", "°C"})
        Me.Unit_T.Location = New System.Drawing.Point(115, 53)
        Me.Unit_T.Name = "Unit_T"
        Me.Unit_T.Size = New System.Drawing.Size(66, 21)
        Me.Unit_T.TabIndex = 13
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(17, 110)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(54, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Rain Unit:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(17, 83)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 13)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "Wind Speed Unit:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(17, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 13)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Temperature Unit:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(17, 29)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 13)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Pressure Unit:"
        '
        'Unit_P
        '
        Me.Unit_P.FormattingEnabled = True
        Me.Unit_P.Items.AddRange(New Object() {"inHg", "mmHg", "mbar"})
        Me.Unit_P.Location = New System.Drawing.Point(115, 26)
        Me.Unit_P.Name = "Unit_P"
        Me.Unit_P.Size = New System.Drawing.Size(66, 21)
        Me.Unit_P.TabIndex = 3
        '
        'Unit_Write
        '
        Me.Unit_Write.Location = New System.Drawing.Point(212, 83)
        Me.Unit_Write.Name = "Unit_Write"
        Me.Unit_Write.Size = New System.Drawing.Size(66, 24)
        Me.Unit_Write.TabIndex = 1
        Me.Unit_Write.Text = "Write"
        Me.Unit_Write.UseVisualStyleBackColor = True
        '
        'Unit_Read
        '
        Me.Unit_Read.Location = New System.Drawing.Point(212, 45)
        Me.Unit_Read.Name = "Unit_Read"
        Me.Unit_Read.Size = New System.Drawing.Size(66, 24)
        Me.Unit_Read.TabIndex = 0
        Me.Unit_Read.Text = "Read"
        Me.Unit_Read.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 502)
        Me.Controls.Add(Me.UNITS_BOX)
        Me.Controls.Add(Me.BIP_BOX)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BMSTP_BOX)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "CYLELIX-401/402 Configurator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.BMSTP_BOX.ResumeLayout(False)
        Me.BMSTP_BOX.PerformLayout()
        Me.BIP_BOX.ResumeLayout(False)
        Me.BIP_BOX.PerformLayout()
        Me.UNITS_BOX.ResumeLayout(False)
        Me.UNITS_BOX.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenPortBut As System.Windows.Forms.Button
    Friend WithEvents ClosePortBut As System.Windows.Forms.Button
    Friend WithEvents RefreshBut As System.Windows.Forms.Button
    Friend WithEvents ComPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ReadMACBut As System.Windows.Forms.Button
    Friend WithEvents WriteMACBut As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TB_Mac As System.Windows.Forms.TextBox
    Friend WithEvents TB_Baudrate As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ReadBaudBut As System.Windows.Forms.Button
    Friend WithEvents WriteBaudBut As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BMSTP_BOX As System.Windows.Forms.GroupBox
    Friend WithEvents BIP_BOX As System.Windows.Forms.GroupBox
    Friend WithEvents DNS4 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DNS3 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DNS2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DNS1 As System.Windows.Forms.TextBox
    Friend WithEvents GW4 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GW3 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GW2 As System.Windows.Forms.TextBox
    Friend WithEvents BIP_Read As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GW1 As System.Windows.Forms.TextBox
    Friend WithEvents SN4 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SN3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SN2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents SN1 As System.Windows.Forms.TextBox
    Friend WithEvents IP4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents IP3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents IP2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BIP_Write As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents IP1 As System.Windows.Forms.TextBox
    Friend WithEvents ETH_MODE As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents UNITS_BOX As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Unit_P As System.Windows.Forms.ComboBox
    Friend WithEvents Unit_Write As System.Windows.Forms.Button
    Friend WithEvents Unit_Read As System.Windows.Forms.Button
    Friend WithEvents Unit_R As System.Windows.Forms.ComboBox
    Friend WithEvents Unit_S As System.Windows.Forms.ComboBox
    Friend WithEvents Unit_T As System.Windows.Forms.ComboBox

End Class
