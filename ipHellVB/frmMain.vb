' Lists the machine's network adapters in a drop-down, shows the chosen adapter's MAC address, IP
' address, subnet mask and gateway, and writes either DHCP or a static address back to it. Load
' fills the list from objAdapt's adapterCollection. Selecting an entry enables the apply button
' and the DHCP box, then fills the fields. The apply button looks up the same adapter by list
' index and calls setDHCP or setIP.
Option Explicit
Imports wmiClassesVB
Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Created once with the form and read by every handler, so the list and the apply step see the
	''' same adapter order.
	''' </summary>
	Dim objAdapt As New networkAdapter

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	<STAThread()> Public Shared Sub Main()
		Application.Run(New frmMain())
	End Sub

	Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Carico le schede di rete
		For Each objAdapter As adapter In objAdapt.adapterCollection
			dropAdapters.Items.Add(objAdapter.Description)
		Next
	End Sub

	Private Sub dropAdapters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dropAdapters.SelectedIndexChanged
		btnMod.Enabled = True
		checkDHCP.Enabled = True
		' The list is filled in the same order as adapterCollection in frmMain_Load, so the list
		' index is the collection index.
		Dim Adpt As adapter = objAdapt.adapterCollection.getItem(dropAdapters.SelectedIndex)
		lblMAC.Text = Adpt.MACAddress
		Dim bitIP() As String
		If IsArray(Adpt.IPAddress) Then
			bitIP = Adpt.IPAddress(0).Split(".")
			txtIP0.Text = bitIP(0)
			txtIP1.Text = bitIP(1)
			txtIP2.Text = bitIP(2)
			txtIP3.Text = bitIP(3)
		Else
			txtIP0.Text = ""
			txtIP1.Text = ""
			txtIP2.Text = ""
			txtIP3.Text = ""
		End If

		Dim bitSUB() As String
		If IsArray(Adpt.IPSubnet) Then
			bitSUB = Adpt.IPSubnet(0).Split(".")
			txtSub0.Text = bitSUB(0)
			txtSub1.Text = bitSUB(1)
			txtSub2.Text = bitSUB(2)
			txtSub3.Text = bitSUB(3)
		Else
			txtSub0.Text = ""
			txtSub1.Text = ""
			txtSub2.Text = ""
			txtSub3.Text = ""
		End If

		Dim bitGAT() As String
		If IsArray(Adpt.DefaultIPGateway) Then
			bitGAT = Adpt.DefaultIPGateway(0).Split(".")
			txtGat0.Text = bitGAT(0)
			txtGat1.Text = bitGAT(1)
			txtGat2.Text = bitGAT(2)
			txtGat3.Text = bitGAT(3)
		Else
			txtGat0.Text = ""
			txtGat1.Text = ""
			txtGat2.Text = ""
			txtGat3.Text = ""
		End If

	End Sub

	Private Sub btnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMod.Click
		' Scopro qual è la scheda di rete
		Dim Adpt As adapter = objAdapt.adapterCollection.getItem(dropAdapters.SelectedIndex)
		If checkDHCP.Checked = True Then
			' Applico DHCP
			Adpt.setDHCP()
		Else
			' Applico un IP statico
			Adpt.setIP(txtIP0.Text & "." & txtIP1.Text & "." & txtIP2.Text & "." & txtIP3.Text, txtSub0.Text & "." & txtSub1.Text & "." & txtSub2.Text & "." & txtSub3.Text, txtGat0.Text & "." & txtGat1.Text & "." & txtGat2.Text & "." & txtGat3.Text)
		End If
	End Sub

	Private Sub checkDHCP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkDHCP.CheckedChanged
		' Attiva / disattiva campi di rete
		txtIP0.Enabled = Not checkDHCP.Checked
		txtIP1.Enabled = Not checkDHCP.Checked
		txtIP2.Enabled = Not checkDHCP.Checked
		txtIP3.Enabled = Not checkDHCP.Checked
		txtSub0.Enabled = Not checkDHCP.Checked
		txtSub1.Enabled = Not checkDHCP.Checked
		txtSub2.Enabled = Not checkDHCP.Checked
		txtSub3.Enabled = Not checkDHCP.Checked
		txtGat0.Enabled = Not checkDHCP.Checked
		txtGat1.Enabled = Not checkDHCP.Checked
		txtGat2.Enabled = Not checkDHCP.Checked
		txtGat3.Enabled = Not checkDHCP.Checked
	End Sub
End Class
