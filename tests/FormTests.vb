' The window as its user works it: shown, its controls found by their Name.
Public Class FormTests
    Inherits OnSample

    ''' <summary>
    ''' Built fresh for each test, so a selection, tick or click in one test never carries into
    ''' another.
    ''' </summary>
    Private ReadOnly form As frmMain

    ''' <summary>
    ''' The base constructor has already pointed WMI_REPOSITORY at this test's copy before frmMain
    ''' is built, and Show raises Load, which fills the list.
    ''' </summary>
    Public Sub New()
        form = New frmMain()
        form.Show()
    End Sub

    ''' <summary>
    ''' Searches nested containers too; a name with no match throws at the index, and a control of
    ''' another type fails the cast.
    ''' </summary>
    Private Function Find(Of T As Control)(ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Twelve boxes in the order IP 0-3, subnet 0-3, gateway 0-3, matching the expected arrays
    ''' below.
    ''' </summary>
    Private Function Boxes() As IEnumerable(Of TextBox)
        Return {"txtIP", "txtSub", "txtGat"}.SelectMany(Function(group) Enumerable.Range(0, 4).Select(Function(i) Find(Of TextBox)(group & i))).ToList()
    End Function

    <Fact>
    Public Sub ListsTheDescriptions()
        Assert.Equal({"Sample Ethernet Adapter", "Sample Wireless Adapter", "Sample Loopback Adapter"}, Find(Of ListBox)("dropAdapters").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub SelectingFillsTheBoxes()
        ' Setting SelectedIndex raises SelectedIndexChanged, so the handler has run before the
        ' asserts.
        Find(Of ListBox)("dropAdapters").SelectedIndex = 1
        Assert.Equal("00:1A:2B:3C:4D:02", Find(Of Label)("lblMAC").Text)
        Dim filled() As String = {"198", "51", "100", "20", "255", "255", "255", "0", "198", "51", "100", "1"}
        Assert.Equal(filled, Boxes().Select(Function(box) box.Text))
        Assert.True(Find(Of CheckBox)("checkDHCP").Enabled)
        Assert.True(Find(Of Button)("btnMod").Enabled)
        ' An adapter with no IP settings empties the boxes, so no other adapter's values are applied to it.
        Find(Of ListBox)("dropAdapters").SelectedIndex = 2
        Assert.Equal("00:1A:2B:3C:4D:03", Find(Of Label)("lblMAC").Text)
        Assert.All(Boxes(), Sub(box) Assert.Equal("", box.Text))
    End Sub

    <Fact>
    Public Sub TickingDHCPDisablesTheBoxes()
        Find(Of ListBox)("dropAdapters").SelectedIndex = 0
        ' Setting Checked raises CheckedChanged, which flips all twelve boxes at once.
        Find(Of CheckBox)("checkDHCP").Checked = True
        Assert.All(Boxes(), Sub(box) Assert.False(box.Enabled))
        Find(Of CheckBox)("checkDHCP").Checked = False
        Assert.All(Boxes(), Sub(box) Assert.True(box.Enabled))
    End Sub

    <Fact>
    Public Sub ModificaSetsTheStaticAddress()
        Find(Of ListBox)("dropAdapters").SelectedIndex = 0
        Find(Of TextBox)("txtIP3").Text = "99"
        Find(Of TextBox)("txtSub2").Text = "0"
        Find(Of TextBox)("txtGat3").Text = "254"
        Find(Of Button)("btnMod").PerformClick()
        Assert.Equal("0|Sample Ethernet Adapter|00:1A:2B:3C:4D:01|192.0.2.99|255.255.0.0|192.0.2.254|False", Line(1))
    End Sub

    <Fact>
    Public Sub ModificaWithDHCPSwitchesToDHCP()
        Find(Of ListBox)("dropAdapters").SelectedIndex = 0
        Find(Of CheckBox)("checkDHCP").Checked = True
        Find(Of Button)("btnMod").PerformClick()
        ' Only the DHCP field changes; the addresses stay as they were.
        Assert.Equal("0|Sample Ethernet Adapter|00:1A:2B:3C:4D:01|192.0.2.10|255.255.255.0|192.0.2.1|True", Line(1))
    End Sub

    Public Overrides Sub Dispose()
        form.Dispose()
        MyBase.Dispose()
    End Sub
End Class
