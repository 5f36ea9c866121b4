' Stand-in for System.Management (WMI), which Mono does not implement (NotImplementedException).
' Only what MasterKid.identifier and MasterKid.GetHDSerial call: New ManagementClass(class),
' GetInstances() and For Each over it, ManagementObject(property) (the default Item),
' New ManagementObject(path), Properties(name) giving a PropertyData with Name and Value.
' It knows two classes: Win32_DiskDrive (one instance; Signature, a UInt32 like WMI's) and
' Win32_LogicalDisk (VolumeSerialNumber, 8 hex digits; DeviceID). Both numbers come from this
' machine's identity (/etc/machine-id, else /var/lib/dbus/machine-id, else the host name), hashed:
' stable on one machine, different between machines. They identify the machine and nothing more.
' Any other class has no instances.
Option Strict On
Option Explicit On

Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Global.System.Management

    Public NotInheritable Class PropertyData
        Private ReadOnly m_Name As String
        Private ReadOnly m_Value As Object

        Friend Sub New(name As String, value As Object)
            m_Name = name
            m_Value = value
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return m_Name
            End Get
        End Property

        Public ReadOnly Property Value As Object
            Get
                Return m_Value
            End Get
        End Property
    End Class

    Public NotInheritable Class PropertyDataCollection
        Private ReadOnly m_Items As New List(Of PropertyData)

        Friend Sub Add(name As String, value As Object)
            m_Items.Add(New PropertyData(name, value))
        End Sub

        ''' <summary>The named property; like WMI, an unknown name throws ("Not found").</summary>
        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                For Each p As PropertyData In m_Items
                    If String.Equals(p.Name, propertyName, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Throw New ArgumentException("Not found", NameOf(propertyName))
            End Get
        End Property

    End Class

    Public Class ManagementObject
        Private ReadOnly m_Properties As New PropertyDataCollection

        ''' <summary>A WMI object path, e.g. Win32_LogicalDisk.DeviceID="C:".</summary>
        Public Sub New(path As String)
            Dim cls As String = path
            Dim dot As Integer = path.IndexOf("."c)
            If dot >= 0 Then cls = path.Substring(0, dot)
            If String.Equals(cls, "Win32_LogicalDisk", StringComparison.OrdinalIgnoreCase) Then
                Dim device As String = "C:"
                Dim eq As Integer = path.IndexOf("="c)
                If eq >= 0 Then device = path.Substring(eq + 1).Trim(""""c, "'"c, " "c)
                m_Properties.Add("DeviceID", device)
                m_Properties.Add("VolumeSerialNumber", MachineNumber("Win32_LogicalDisk:" & device.ToUpperInvariant).ToString("X8"))
            ElseIf String.Equals(cls, "Win32_DiskDrive", StringComparison.OrdinalIgnoreCase) Then
                m_Properties.Add("Signature", MachineNumber("Win32_DiskDrive"))
            End If
        End Sub

        Public ReadOnly Property Properties As PropertyDataCollection
            Get
                Return m_Properties
            End Get
        End Property

        ''' <summary>The value of the named property.</summary>
        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return m_Properties(propertyName).Value
            End Get
        End Property

        ''' <summary>A hash of this machine's identity and the purpose: never 0.</summary>
        Friend Shared Function MachineNumber(purpose As String) As UInteger
            Dim id As String = Nothing
            For Each f As String In {"/etc/machine-id", "/var/lib/dbus/machine-id"}
                Try
                    If File.Exists(f) Then id = File.ReadAllText(f).Trim()
                Catch
                End Try
                If Not String.IsNullOrEmpty(id) Then Exit For
            Next
            If String.IsNullOrEmpty(id) Then id = Environment.MachineName
            Dim hash As Byte()
            Using sha As SHA256 = SHA256.Create()
                hash = sha.ComputeHash(Encoding.UTF8.GetBytes(purpose & "|" & id))
            End Using
            Dim n As UInteger = BitConverter.ToUInt32(hash, 0)
            Return If(n = 0UI, 1UI, n)
        End Function
    End Class

    Public NotInheritable Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly m_Items As New List(Of ManagementObject)

        Friend Sub Add(item As ManagementObject)
            m_Items.Add(item)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Items.GetEnumerator()
        End Function
    End Class

    Public NotInheritable Class ManagementClass
        Private ReadOnly m_ClassName As String

        Public Sub New(path As String)
            m_ClassName = path
        End Sub

        ''' <summary>Win32_DiskDrive has one instance here (the machine's disk); other classes none.</summary>
        Public Function GetInstances() As ManagementObjectCollection
            Dim result As New ManagementObjectCollection
            If String.Equals(m_ClassName, "Win32_DiskDrive", StringComparison.OrdinalIgnoreCase) Then
                result.Add(New ManagementObject("Win32_DiskDrive"))
            End If
            Return result
        End Function
    End Class

End Namespace
