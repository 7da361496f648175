' Stand-in for WMI (System.Management), which Mono does not implement. It answers the two queries
' the program makes, Win32_NetworkAdapterConfiguration and Win32_DiskDrive, from this machine's /sys.
Imports System.Collections.Generic
Imports System.IO

Namespace System.Management
    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(queryString As String)
            query = queryString
        End Sub

        Public Function [Get]() As List(Of ManagementObject)
            Dim found As New List(Of ManagementObject)
            If query.Contains("Win32_NetworkAdapterConfiguration") Then
                For Each dev As String In Directory.GetDirectories("/sys/class/net")
                    Dim mac As String = ReadSys(dev, "address").ToUpperInvariant()
                    If mac = "" Or mac = "00:00:00:00:00:00" Then Continue For
                    Dim item As New ManagementObject
                    item.Values("MACAddress") = mac
                    item.Values("IPEnabled") = ReadSys(dev, "operstate") = "up"
                    found.Add(item)
                Next
            ElseIf query.Contains("Win32_DiskDrive") Then
                For Each dev As String In Directory.GetDirectories("/sys/block")
                    Dim sectors As String = ReadSys(dev, "size")
                    If Not Directory.Exists(Path.Combine(dev, "device")) Or sectors = "" Or sectors = "0" Then Continue For
                    Dim item As New ManagementObject
                    item.Values("size") = (CLng(sectors) * 512).ToString()
                    item.Values("serialnumber") = ReadSys(dev, "serial") & ReadSys(dev, "device/serial")
                    item.Values("Model") = ReadSys(dev, "device/model")
                    found.Add(item)
                Next
            End If
            Return found
        End Function

        Private Shared Function ReadSys(dev As String, name As String) As String
            Dim file As String = Path.Combine(dev, name)
            Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), "")
        End Function
    End Class

    Public Class ManagementObject
        Friend ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return If(Values.ContainsKey(propertyName), Values(propertyName), Nothing)
            End Get
        End Property
    End Class
End Namespace
