Imports System.Management

Public Class objectManagement

    Private myObj As ManagementObject

    'classic version of the object WMI, returns a WMI object
    Public ReadOnly Property objWMI() As ManagementObject
        Get
            Return myObj
        End Get
    End Property

    Public Sub New()

    End Sub

    'if your object is f.ex Win32_NetworkAdapter you must use 
    'strDeviceID as the index from Ex. Win32_NetworkAdapterConfiguration to
    'get at specific adapter by DeviceID. And so on.
    Public Sub New(ByVal strDeviceID As String)

        'ROOT\CIMV2:Win32_NetworkAdapterConfiguration.Index='specified device index'
        Dim objIndex As String = "ROOT\CIMV2:Win32_NetworkAdapterConfiguration" + ".Index=" + strDeviceID

        myObj = New ManagementObject(objIndex)

    End Sub

End Class

Public Class networkAdapter
    Inherits objectManagement

    Public adapterCollection As adaptersCollection
    Public Sub New()

        adapterCollection = New adaptersCollection

        Dim objQuery As New System.Management.SelectQuery("Win32_NetworkAdapter")

        Dim objSearch As New System.Management.ManagementObjectSearcher(objQuery)
        Dim objOriginal As ManagementObject
        Dim targetObj As objectManagement
        Dim objFound As ManagementObjectCollection = objSearch.Get

        'we must look in the collection if an Network Adapter exists. If it does
        'then we do the complement 
        For Each objOriginal In objFound
            ' Win32_NetworkAdapter.DeviceID is reused as the Index key of
            ' Win32_NetworkAdapterConfiguration, so each adapter wraps its configuration object,
            ' not the adapter object itself.
            targetObj = New objectManagement(objOriginal.Item("DeviceID"))
            adapterCollection.Add(New adapter(targetObj.objWMI))
            objOriginal.Dispose()
        Next
        objFound.Dispose()

    End Sub

End Class

Public Class adapter

    Private intDeviceID As UInteger
    Private strDescription As String
    Private strMACAddress As String
    Private strIPAddress() As String
    Private strIPSubnet() As String
    Private strDefaultIPGateway() As String
    Private myObj As ManagementObject

    ''' <summary>
    ''' Values are copied once here, so later setIP or setDHCP calls do not refresh them. The
    ''' address arrays may be Nothing for an adapter with no IP settings.
    ''' </summary>
    Public Sub New(ByVal objWMI As ManagementBaseObject)
        strMACAddress = objWMI("MACAddress")
        strIPAddress = objWMI("IPAddress")
        strIPSubnet = objWMI("IPSubnet")
        strDefaultIPGateway = objWMI("DefaultIPGateway")
        strDescription = objWMI("Description")
        intDeviceID = objWMI("Index")
        myObj = objWMI
    End Sub

    Public Sub setIP(ByVal address As String, ByVal subnet As String, ByVal gateway As String)
        Dim objNewIP As ManagementBaseObject
        Dim objNewGate As ManagementBaseObject
        Dim outParams(1) As ManagementBaseObject

        objNewIP = myObj.GetMethodParameters("EnableStatic")
        objNewIP("IPAddress") = New String() {address}
        objNewIP("SubnetMask") = New String() {subnet}

        outParams(0) = myObj.InvokeMethod("EnableStatic", objNewIP, Nothing)

        ' GatewayCostMetric pairs by position with DefaultIPGateway, so both arrays hold one
        ' entry.
        objNewGate = myObj.GetMethodParameters("SetGateways")
        objNewGate("DefaultIPGateway") = New String() {gateway}
        objNewGate("GatewayCostMetric") = New Integer() {1}
        'Execute the method and obtain the return values.
        outParams(1) = myObj.InvokeMethod("SetGateways", objNewGate, Nothing)
    End Sub

    Public Sub setDHCP()

        'Obtain in-parameters for the method
        Dim inputParams As ManagementBaseObject = myObj.GetMethodParameters( _
        "EnableDHCP")
        'Execute the method and obtain the return values.
        Dim outParams As ManagementBaseObject = myObj.InvokeMethod("EnableDHCP", inputParams, Nothing)
    End Sub

    Public ReadOnly Property objWMI() As ManagementObject
        Get
            Return myObj
        End Get
    End Property

    Public ReadOnly Property DeviceID() As String
        Get
            Return intDeviceID.ToString
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return strDescription
        End Get
    End Property

    Public ReadOnly Property MACAddress() As String
        Get
            Return strMACAddress
        End Get
    End Property

    Public ReadOnly Property IPAddress() As String()
        Get
            Return strIPAddress
        End Get
    End Property

    Public ReadOnly Property IPSubnet() As String()
        Get
            Return strIPSubnet
        End Get
    End Property

    Public ReadOnly Property DefaultIPGateway() As String()
        Get
            Return strDefaultIPGateway
        End Get
    End Property

End Class

Public Class adaptersCollection
    Inherits System.Collections.CollectionBase

    Public Sub Add(ByVal adapterItem As adapter)
        Me.List.Add(adapterItem)
    End Sub

    'Since the collection leverages from the base class it takes care of
    'low level function as add, remove and so.
    Public Function Remove(ByVal index As Integer) As Boolean
        ' An out-of-range index returns False rather than throwing.
        If index > Me.Count - 1 Or index < 0 Then
            Return False
        Else
            Me.List.RemoveAt(index)
            Return True
        End If
    End Function

    Public Function getItem(ByVal index As Integer) As adapter
        ' Unlike Remove, an out-of-range index throws here.
        Return CType(Me.List(index), adapter)
    End Function

    Public Function findByDeviceID(ByVal strDeviceID As String) As adapter

        'we will traverse the entire collection to locate the item
        Dim item As adapter

        For Each item In List
            ' This is a string match against the decimal form of Index, so "3" finds an adapter
            ' but "03" does not. No match returns Nothing.
            If item.DeviceID = strDeviceID Then
                findByDeviceID = item
                Exit For
            End If
        Next item

    End Function

End Class
