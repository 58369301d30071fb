Partial Class frmMain
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents grpAdapter As System.Windows.Forms.GroupBox
	Friend WithEvents grpProperties As System.Windows.Forms.GroupBox
	Friend WithEvents lblGateway As System.Windows.Forms.Label
	Friend WithEvents lblSubnet As System.Windows.Forms.Label
	Friend WithEvents lblIP As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents lblMAC As System.Windows.Forms.Label
	Friend WithEvents dropAdapters As System.Windows.Forms.ListBox
	Friend WithEvents txtGat2 As System.Windows.Forms.TextBox
	Friend WithEvents txtGat3 As System.Windows.Forms.TextBox
	Friend WithEvents txtGat1 As System.Windows.Forms.TextBox
	Friend WithEvents txtGat0 As System.Windows.Forms.TextBox
	Friend WithEvents txtSub2 As System.Windows.Forms.TextBox
	Friend WithEvents txtSub3 As System.Windows.Forms.TextBox
	Friend WithEvents txtSub1 As System.Windows.Forms.TextBox
	Friend WithEvents txtSub0 As System.Windows.Forms.TextBox
	Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
	Friend WithEvents txtIP3 As System.Windows.Forms.TextBox
	Friend WithEvents txtIP1 As System.Windows.Forms.TextBox
	Friend WithEvents txtIP0 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents btnMod As System.Windows.Forms.Button
	Friend WithEvents checkDHCP As System.Windows.Forms.CheckBox

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
		Me.grpAdapter = New System.Windows.Forms.GroupBox()
		Me.dropAdapters = New System.Windows.Forms.ListBox()
		Me.grpProperties = New System.Windows.Forms.GroupBox()
		Me.txtGat2 = New System.Windows.Forms.TextBox()
		Me.txtGat3 = New System.Windows.Forms.TextBox()
		Me.txtGat1 = New System.Windows.Forms.TextBox()
		Me.txtGat0 = New System.Windows.Forms.TextBox()
		Me.txtSub2 = New System.Windows.Forms.TextBox()
		Me.txtSub3 = New System.Windows.Forms.TextBox()
		Me.txtSub1 = New System.Windows.Forms.TextBox()
		Me.txtSub0 = New System.Windows.Forms.TextBox()
		Me.txtIP2 = New System.Windows.Forms.TextBox()
		Me.txtIP3 = New System.Windows.Forms.TextBox()
		Me.txtIP1 = New System.Windows.Forms.TextBox()
		Me.txtIP0 = New System.Windows.Forms.TextBox()
		Me.lblMAC = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.lblGateway = New System.Windows.Forms.Label()
		Me.lblSubnet = New System.Windows.Forms.Label()
		Me.lblIP = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.checkDHCP = New System.Windows.Forms.CheckBox()
		Me.btnMod = New System.Windows.Forms.Button()
		Me.grpAdapter.SuspendLayout()
		Me.grpProperties.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'grpAdapter
		'
		Me.grpAdapter.Controls.Add(Me.dropAdapters)
		Me.grpAdapter.Location = New System.Drawing.Point(8, 8)
		Me.grpAdapter.Name = "grpAdapter"
		Me.grpAdapter.Size = New System.Drawing.Size(400, 96)
		Me.grpAdapter.TabIndex = 2
		Me.grpAdapter.TabStop = False
		Me.grpAdapter.Text = "Network Adapters"
		'
		'dropAdapters
		'
		Me.dropAdapters.Location = New System.Drawing.Point(8, 24)
		Me.dropAdapters.Name = "dropAdapters"
		Me.dropAdapters.Size = New System.Drawing.Size(384, 56)
		Me.dropAdapters.TabIndex = 0
		'
		'grpProperties
		'
		Me.grpProperties.Controls.Add(Me.txtGat2)
		Me.grpProperties.Controls.Add(Me.txtGat3)
		Me.grpProperties.Controls.Add(Me.txtGat1)
		Me.grpProperties.Controls.Add(Me.txtGat0)
		Me.grpProperties.Controls.Add(Me.txtSub2)
		Me.grpProperties.Controls.Add(Me.txtSub3)
		Me.grpProperties.Controls.Add(Me.txtSub1)
		Me.grpProperties.Controls.Add(Me.txtSub0)
		Me.grpProperties.Controls.Add(Me.txtIP2)
		Me.grpProperties.Controls.Add(Me.txtIP3)
		Me.grpProperties.Controls.Add(Me.txtIP1)
		Me.grpProperties.Controls.Add(Me.txtIP0)
		Me.grpProperties.Controls.Add(Me.lblMAC)
		Me.grpProperties.Controls.Add(Me.Label2)
		Me.grpProperties.Controls.Add(Me.lblGateway)
		Me.grpProperties.Controls.Add(Me.lblSubnet)
		Me.grpProperties.Controls.Add(Me.lblIP)
		Me.grpProperties.Location = New System.Drawing.Point(8, 112)
		Me.grpProperties.Name = "grpProperties"
		Me.grpProperties.Size = New System.Drawing.Size(400, 156)
		Me.grpProperties.TabIndex = 3
		Me.grpProperties.TabStop = False
		Me.grpProperties.Text = "Adapter Properties"
		'
		'txtGat2
		'
		Me.txtGat2.Location = New System.Drawing.Point(208, 112)
		Me.txtGat2.MaxLength = 3
		Me.txtGat2.Name = "txtGat2"
		Me.txtGat2.Size = New System.Drawing.Size(32, 20)
		Me.txtGat2.TabIndex = 23
		Me.txtGat2.Text = ""
		'
		'txtGat3
		'
		Me.txtGat3.Location = New System.Drawing.Point(256, 112)
		Me.txtGat3.MaxLength = 3
		Me.txtGat3.Name = "txtGat3"
		Me.txtGat3.Size = New System.Drawing.Size(32, 20)
		Me.txtGat3.TabIndex = 22
		Me.txtGat3.Text = ""
		'
		'txtGat1
		'
		Me.txtGat1.Location = New System.Drawing.Point(160, 112)
		Me.txtGat1.MaxLength = 3
		Me.txtGat1.Name = "txtGat1"
		Me.txtGat1.Size = New System.Drawing.Size(32, 20)
		Me.txtGat1.TabIndex = 21
		Me.txtGat1.Text = ""
		'
		'txtGat0
		'
		Me.txtGat0.Location = New System.Drawing.Point(112, 112)
		Me.txtGat0.MaxLength = 3
		Me.txtGat0.Name = "txtGat0"
		Me.txtGat0.Size = New System.Drawing.Size(32, 20)
		Me.txtGat0.TabIndex = 20
		Me.txtGat0.Text = ""
		'
		'txtSub2
		'
		Me.txtSub2.Location = New System.Drawing.Point(208, 80)
		Me.txtSub2.MaxLength = 3
		Me.txtSub2.Name = "txtSub2"
		Me.txtSub2.Size = New System.Drawing.Size(32, 20)
		Me.txtSub2.TabIndex = 19
		Me.txtSub2.Text = ""
		'
		'txtSub3
		'
		Me.txtSub3.Location = New System.Drawing.Point(256, 80)
		Me.txtSub3.MaxLength = 3
		Me.txtSub3.Name = "txtSub3"
		Me.txtSub3.Size = New System.Drawing.Size(32, 20)
		Me.txtSub3.TabIndex = 18
		Me.txtSub3.Text = ""
		'
		'txtSub1
		'
		Me.txtSub1.Location = New System.Drawing.Point(160, 80)
		Me.txtSub1.MaxLength = 3
		Me.txtSub1.Name = "txtSub1"
		Me.txtSub1.Size = New System.Drawing.Size(32, 20)
		Me.txtSub1.TabIndex = 17
		Me.txtSub1.Text = ""
		'
		'txtSub0
		'
		Me.txtSub0.Location = New System.Drawing.Point(112, 80)
		Me.txtSub0.MaxLength = 3
		Me.txtSub0.Name = "txtSub0"
		Me.txtSub0.Size = New System.Drawing.Size(32, 20)
		Me.txtSub0.TabIndex = 16
		Me.txtSub0.Text = ""
		'
		'txtIP2
		'
		Me.txtIP2.Location = New System.Drawing.Point(208, 48)
		Me.txtIP2.MaxLength = 3
		Me.txtIP2.Name = "txtIP2"
		Me.txtIP2.Size = New System.Drawing.Size(32, 20)
		Me.txtIP2.TabIndex = 15
		Me.txtIP2.Text = ""
		'
		'txtIP3
		'
		Me.txtIP3.Location = New System.Drawing.Point(256, 48)
		Me.txtIP3.MaxLength = 3
		Me.txtIP3.Name = "txtIP3"
		Me.txtIP3.Size = New System.Drawing.Size(32, 20)
		Me.txtIP3.TabIndex = 14
		Me.txtIP3.Text = ""
		'
		'txtIP1
		'
		Me.txtIP1.Location = New System.Drawing.Point(160, 48)
		Me.txtIP1.MaxLength = 3
		Me.txtIP1.Name = "txtIP1"
		Me.txtIP1.Size = New System.Drawing.Size(32, 20)
		Me.txtIP1.TabIndex = 13
		Me.txtIP1.Text = ""
		'
		'txtIP0
		'
		Me.txtIP0.Location = New System.Drawing.Point(112, 48)
		Me.txtIP0.MaxLength = 3
		Me.txtIP0.Name = "txtIP0"
		Me.txtIP0.Size = New System.Drawing.Size(32, 20)
		Me.txtIP0.TabIndex = 12
		Me.txtIP0.Text = ""
		'
		'lblMAC
		'
		Me.lblMAC.Location = New System.Drawing.Point(120, 24)
		Me.lblMAC.Name = "lblMAC"
		Me.lblMAC.Size = New System.Drawing.Size(224, 16)
		Me.lblMAC.TabIndex = 7
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(16, 24)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(80, 16)
		Me.Label2.TabIndex = 6
		Me.Label2.Text = "MAC Address: "
		'
		'lblGateway
		'
		Me.lblGateway.Location = New System.Drawing.Point(16, 120)
		Me.lblGateway.Name = "lblGateway"
		Me.lblGateway.Size = New System.Drawing.Size(96, 16)
		Me.lblGateway.TabIndex = 2
		Me.lblGateway.Text = "Default Gateway:"
		'
		'lblSubnet
		'
		Me.lblSubnet.Location = New System.Drawing.Point(16, 88)
		Me.lblSubnet.Name = "lblSubnet"
		Me.lblSubnet.Size = New System.Drawing.Size(80, 16)
		Me.lblSubnet.TabIndex = 1
		Me.lblSubnet.Text = "Subnet Mask:"
		'
		'lblIP
		'
		Me.lblIP.Location = New System.Drawing.Point(16, 56)
		Me.lblIP.Name = "lblIP"
		Me.lblIP.Size = New System.Drawing.Size(64, 16)
		Me.lblIP.TabIndex = 0
		Me.lblIP.Text = "IP Address: "
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.checkDHCP)
		Me.GroupBox1.Controls.Add(Me.btnMod)
		Me.GroupBox1.Location = New System.Drawing.Point(8, 272)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(400, 48)
		Me.GroupBox1.TabIndex = 4
		Me.GroupBox1.TabStop = False
		'
		'checkDHCP
		'
		Me.checkDHCP.Enabled = False
		Me.checkDHCP.Location = New System.Drawing.Point(8, 16)
		Me.checkDHCP.Name = "checkDHCP"
		Me.checkDHCP.TabIndex = 1
		Me.checkDHCP.Text = "DHCP"
		'
		'btnMod
		'
		Me.btnMod.Enabled = False
		Me.btnMod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnMod.Location = New System.Drawing.Point(312, 16)
		Me.btnMod.Name = "btnMod"
		Me.btnMod.TabIndex = 0
		Me.btnMod.Text = "Modifica"
		'
		'frmMain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(416, 325)
		Me.Controls.Add(Me.grpProperties)
		Me.Controls.Add(Me.grpAdapter)
		Me.Controls.Add(Me.GroupBox1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "frmMain"
		Me.Text = "ipHell - VB.NET"
		Me.grpAdapter.ResumeLayout(False)
		Me.grpProperties.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
