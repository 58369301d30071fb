' WMI stand-in: the part of System.Management that wmiClassesVB calls, working on a plain text
' file in place of Windows' WMI service and the machine's network adapters. The file, whose path
' the environment variable WMI_REPOSITORY names, holds one adapter a line:
' Index|Description|MACAddress|IPAddress|IPSubnet|DefaultIPGateway|DHCPEnabled, a list's values
' separated by commas, the address fields empty for an adapter with no IP settings.
Namespace System.Management

    Public Class SelectQuery
        Public ReadOnly ClassName As String

        Public Sub New(ByVal className As String)
            Me.ClassName = className
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly query As SelectQuery

        Public Sub New(ByVal query As SelectQuery)
            Me.query = query
        End Sub

        ' Win32_NetworkAdapter: one object a line, its DeviceID the line's Index.
        Public Function [Get]() As ManagementObjectCollection
            If query.ClassName <> "Win32_NetworkAdapter" Then Throw New NotSupportedException(query.ClassName)
            Dim found As New ManagementObjectCollection
            For Each fields As String() In Repository.Read()
                Dim obj As New ManagementObject()
                obj("DeviceID") = fields(0)
                found.Add(obj)
            Next
            Return found
        End Function
    End Class

    ' Disposable as the framework's are, though nothing native is held here to release.
    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementBaseObject
        Implements IDisposable
        Private ReadOnly values As New Dictionary(Of String, Object)

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Default Public Property Item(ByVal name As String) As Object
            Get
                Return values(name)
            End Get
            Set(ByVal value As Object)
                values(name) = value
            End Set
        End Property
    End Class

    Public Class InvokeMethodOptions
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend Sub New()
        End Sub

        ' Binds ROOT\CIMV2:Win32_NetworkAdapterConfiguration.Index=N to the line whose Index is N.
        Public Sub New(ByVal path As String)
            Dim fields() As String = Repository.Find(path.Substring(path.IndexOf(".Index=") + 7))
            Me("Index") = UInteger.Parse(fields(0))
            Me("Description") = fields(1)
            Me("MACAddress") = fields(2)
            Me("IPAddress") = Repository.ToList(fields(3))
            Me("IPSubnet") = Repository.ToList(fields(4))
            Me("DefaultIPGateway") = Repository.ToList(fields(5))
            Me("DHCPEnabled") = Boolean.Parse(fields(6))
        End Sub

        Public Function GetMethodParameters(ByVal methodName As String) As ManagementBaseObject
            Return New ManagementBaseObject()
        End Function

        ' Changes this adapter's line in the repository as the method would change the adapter.
        Public Function InvokeMethod(ByVal methodName As String, ByVal inParams As ManagementBaseObject, ByVal options As InvokeMethodOptions) As ManagementBaseObject
            Dim fields() As String = Repository.Find(Me("Index").ToString())
            Select Case methodName
                Case "EnableStatic"
                    fields(3) = String.Join(",", DirectCast(inParams("IPAddress"), String()))
                    fields(4) = String.Join(",", DirectCast(inParams("SubnetMask"), String()))
                    fields(6) = "False"
                Case "SetGateways"
                    fields(5) = String.Join(",", DirectCast(inParams("DefaultIPGateway"), String()))
                Case "EnableDHCP"
                    fields(6) = "True"
                Case Else
                    Throw New NotSupportedException(methodName)
            End Select
            Repository.Write(fields)
            Dim outParams As New ManagementBaseObject()
            outParams("ReturnValue") = 0UI
            Return outParams
        End Function
    End Class

    ' The text file behind the stand-in, read afresh on each query or bind.
    Friend Module Repository
        Private Function Path() As String
            Return Environment.GetEnvironmentVariable("WMI_REPOSITORY")
        End Function

        Function Read() As List(Of String())
            Return IO.File.ReadAllLines(Path()).Where(Function(line) line <> "").Select(Function(line) line.Split("|"c)).ToList()
        End Function

        Function Find(ByVal index As String) As String()
            Return Read().First(Function(fields) fields(0) = index)
        End Function

        Sub Write(ByVal changed() As String)
            IO.File.WriteAllLines(Path(), Read().Select(Function(fields) String.Join("|", If(fields(0) = changed(0), changed, fields))))
        End Sub

        Function ToList(ByVal field As String) As String()
            If field = "" Then Return Nothing
            Return field.Split(","c)
        End Function
    End Module

End Namespace
