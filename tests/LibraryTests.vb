''' <summary>
''' Exercises the wmiClassesVB types directly, without the form, against each test's own copy of the
''' sample repository. Each change is read back through a new networkAdapter rather than the object
''' that made it. The collection test checks bounds and exact-match lookup by DeviceID.
''' </summary>
Public Class LibraryTests
    Inherits OnSample

    <Fact>
    Public Sub ListsTheAdapters()
        Dim adapters As adaptersCollection = New networkAdapter().adapterCollection
        Assert.Equal(3, adapters.Count)
        Dim first As adapter = adapters.getItem(0)
        Assert.Equal("0", first.DeviceID)
        Assert.Equal("Sample Ethernet Adapter", first.Description)
        Assert.Equal("00:1A:2B:3C:4D:01", first.MACAddress)
        Assert.Equal({"192.0.2.10"}, first.IPAddress)
        Assert.Equal({"255.255.255.0"}, first.IPSubnet)
        Assert.Equal({"192.0.2.1"}, first.DefaultIPGateway)
        Dim bare As adapter = adapters.getItem(2)
        ' The third adapter has empty address fields, which come back as Nothing rather than empty
        ' arrays.
        Assert.Null(bare.IPAddress)
        Assert.Null(bare.IPSubnet)
        Assert.Null(bare.DefaultIPGateway)
    End Sub

    <Fact>
    Public Sub SetIPChangesAddressMaskAndGateway()
        Dim adapters As adaptersCollection = New networkAdapter().adapterCollection
        ' DeviceID "1" is the wireless adapter.
        adapters.findByDeviceID("1").setIP("198.51.100.50", "255.255.0.0", "198.51.100.254")
        Dim changed As adapter = New networkAdapter().adapterCollection.findByDeviceID("1")
        Assert.Equal({"198.51.100.50"}, changed.IPAddress)
        Assert.Equal({"255.255.0.0"}, changed.IPSubnet)
        Assert.Equal({"198.51.100.254"}, changed.DefaultIPGateway)
    End Sub

    <Fact>
    Public Sub SetDHCPEnablesDHCP()
        Call New networkAdapter().adapterCollection.findByDeviceID("1").setDHCP()
        ' The second row holds DeviceID 1, and its last field is the DHCP flag.
        Assert.EndsWith("|True", Line(2))
    End Sub

    <Fact>
    Public Sub CollectionRules()
        Dim adapters As adaptersCollection = New networkAdapter().adapterCollection
        ' Remove reports a bad index with False, while getItem throws.
        Assert.False(adapters.Remove(3))
        Assert.False(adapters.Remove(-1))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() adapters.getItem(3))
        Assert.Equal("Sample Wireless Adapter", adapters.findByDeviceID("1").Description)
        ' Matching is on the exact string, so "01" does not find "1".
        Assert.Null(adapters.findByDeviceID("01"))
        Assert.Null(adapters.findByDeviceID("9"))
        Assert.True(adapters.Remove(0))
        Assert.Equal(2, adapters.Count)
    End Sub
End Class
