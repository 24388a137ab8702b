' Stands in for Windows' WMI service (System.Management), which Mono does not implement. It answers
' the queries of Module1 from what this machine exposes under /sys, /proc and /etc; a value the
' machine does not expose is an empty string.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net.NetworkInformation

Namespace System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly Query As String

        Public Sub New(ByVal queryString As String)
            Query = queryString
        End Sub

        ''' <summary>
        ''' Reads the class name after "from" and returns one object per instance of that class.
        ''' </summary>
        Public Function [Get]() As List(Of ManagementObject)
            Dim Found As New List(Of ManagementObject)
            ' Only the class name after "from" is read, and any where clause or property list is
            ' ignored, whereas WMI filters instances and properties by them.
            Dim ClassName As String = Split(Mid(Query, InStr(1, Query, " from ", CompareMethod.Text) + 6), " ")(0)
            Select Case ClassName.ToLowerInvariant()
                Case "win32_baseboard"
                    Found.Add(New ManagementObject("Product", Dmi("board_name"), "SerialNumber", Dmi("board_serial")))
                Case "win32_bios"
                    Found.Add(New ManagementObject("Name", Dmi("bios_version"), "SerialNumber", Dmi("product_serial")))
                Case "win32_processor"
                    Found.Add(New ManagementObject("Description", CpuInfo("model name")))
                Case "win32_operatingsystem"
                    Found.Add(New ManagementObject("SerialNumber", ReadValue("/etc/machine-id")))
                Case "win32_networkadapterconfiguration"
                    For Each Adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                        ' Only adapters that are up and not loopback are returned, whereas WMI
                        ' lists a configuration for every adapter.
                        If Adapter.OperationalStatus = OperationalStatus.Up AndAlso Adapter.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                            Dim Octets As New List(Of String)
                            For Each Octet As Byte In Adapter.GetPhysicalAddress().GetAddressBytes()
                                Octets.Add(Octet.ToString("X2"))
                            Next
                            Found.Add(New ManagementObject("MacAddress", String.Join(":", Octets)))
                        End If
                    Next
            End Select
            Return Found
        End Function

        Private Shared Function Dmi(ByVal name As String) As String
            Return ReadValue("/sys/class/dmi/id/" & name)
        End Function

        Private Shared Function CpuInfo(ByVal key As String) As String
            For Each Line As String In Split(ReadValue("/proc/cpuinfo"), vbLf)
                If Line.StartsWith(key) AndAlso Line.Contains(":") Then Return Trim(Mid(Line, InStr(Line, ":") + 1))
            Next
            Return ""
        End Function

        Private Shared Function ReadValue(ByVal path As String) As String
            Try
                Return File.ReadAllText(path).Trim()
            Catch ex As Exception
                ' Missing, or readable by root alone.
                Return ""
            End Try
        End Function
    End Class

    Public Class ManagementObject
        Private ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal ParamArray namesAndValues() As String)
            For Index As Integer = 0 To namesAndValues.Length - 1 Step 2
                Properties(namesAndValues(Index)) = namesAndValues(Index + 1)
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                ' An unknown name throws KeyNotFoundException here, not WMI's ManagementException.
                Return Properties(propertyName)
            End Get
        End Property
    End Class

End Namespace
