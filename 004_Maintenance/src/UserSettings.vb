''' <summary>
''' Keeps, per host name, the selected printer index and the view settings of frmPrinterSetUp in
''' UserSettings.xml beside the program.
''' </summary>
Public Class UserSettings
    Private Shared ReadOnly FileName As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UserSettings.xml")

    ''' <summary>
    ''' One host's entry in the file.
    ''' </summary>
    Public Class HostPreference
        Public SelectedPrinter As Integer = -1
        Public View As New HostViewSettings
    End Class

    ''' <summary>
    ''' -1 stands for the default printer, and is what a host with no entry gets.
    ''' </summary>
    Public Function GetSelectedPrinterPreference(ByVal HostName As String) As Integer
        Return Find(Load(), HostName).SelectedPrinter
    End Function

    Public Function GetHostViewPreference(ByVal HostName As String) As HostViewSettings
        Return Find(Load(), HostName).View
    End Function

    Public Sub SetHostViewPreference(ByVal Settings As HostViewSettings)
        Dim Hosts As List(Of HostPreference) = Load()
        Find(Hosts, Settings.HostName).View = Settings
        Save(Hosts)
    End Sub

    Public Sub SetEnvironmentPreference(ByVal HostName As String, ByVal SelectedPrinter As Integer)
        Dim Hosts As List(Of HostPreference) = Load()
        Find(Hosts, HostName).SelectedPrinter = SelectedPrinter
        Save(Hosts)
    End Sub

    ''' <summary>
    ''' Sets this host back to the default printer.
    ''' </summary>
    Public Sub ChangeDefaultPrinterSelection()
        SetEnvironmentPreference(System.Net.Dns.GetHostName(), -1)
    End Sub

    ''' <summary>
    ''' Returns the host's entry, adding an empty one when there is none.
    ''' </summary>
    Private Shared Function Find(ByVal Hosts As List(Of HostPreference), ByVal HostName As String) As HostPreference
        For Each Host As HostPreference In Hosts
            If Host.View.HostName = HostName Then Return Host
        Next
        Dim NewHost As New HostPreference
        NewHost.View.HostName = HostName
        Hosts.Add(NewHost)
        Return NewHost
    End Function

    Private Shared Function Load() As List(Of HostPreference)
        If Not IO.File.Exists(FileName) Then Return New List(Of HostPreference)
        Using Stream As IO.FileStream = IO.File.OpenRead(FileName)
            Return CType(New Xml.Serialization.XmlSerializer(GetType(List(Of HostPreference))).Deserialize(Stream), List(Of HostPreference))
        End Using
    End Function

    Private Shared Sub Save(ByVal Hosts As List(Of HostPreference))
        Using Stream As IO.FileStream = IO.File.Create(FileName)
            Call New Xml.Serialization.XmlSerializer(GetType(List(Of HostPreference))).Serialize(Stream, Hosts)
        End Using
    End Sub
End Class

Public Class HostViewSettings
    Public HostName As String
    Public ViewSettings As New List(Of ViewSetting)
End Class

Public Class ViewSetting
    Public ViewName As String
    Public PrinterCode As String
    Public DefaultPrinter As String
End Class
