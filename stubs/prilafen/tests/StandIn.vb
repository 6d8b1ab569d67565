' Test helper shared by the Visual Basic test projects: the address of the gateway stand-in,
' the test-only calls that switch a gateway user to approve and read back its last request, and
' the shipped settings given to the part under test.
Imports System.Configuration
Imports System.Net
Imports System.Reflection

Public Module StandIn

    Public Const Host As String = "http://localhost:8642"
    Public Const Url As String = Host & "/prilafen/rox.asmx"

    ''' <summary>A gateway user name no other test uses.</summary>
    Public Function NewUser() As String
        Return "test-" & Guid.NewGuid().ToString("N")
    End Function

    Public Sub Approve(ByVal user As String)
        Using client As New WebClient()
            client.DownloadString(Host & "/prilafen/testhook.ashx?approve=1&user=" & user)
        End Using
    End Sub

    ''' <summary>The fields of the user's last request as the stand-in received them.</summary>
    Public Function LastRequest(ByVal user As String) As Dictionary(Of String, String)
        Using client As New WebClient()
            Return Fields(client.DownloadString(Host & "/prilafen/testhook.ashx?user=" & user))
        End Using
    End Function

    Public Function Fields(ByVal pairs As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For Each pair As String In pairs.Split("&"c)
            Dim at As Integer = pair.IndexOf("="c)
            If at > 0 Then result(pair.Substring(0, at)) = pair.Substring(at + 1)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Mono's settings provider reads the config file of the entry assembly, and a test host has
    ''' none, so this gives the part's settings class the values of the part's shipped config,
    ''' which the test project takes as its own.
    ''' </summary>
    Public Sub ApplySettings(ByVal partAssembly As Assembly, ByVal settingsClass As String)
        Dim section = CType(ConfigurationManager.GetSection("applicationSettings/" & settingsClass), ClientSettingsSection)
        Dim settings = CType(partAssembly.GetType(settingsClass).GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
        For Each setting As SettingElement In section.Settings
            settings(setting.Name) = setting.Value.ValueXml.InnerText
        Next
    End Sub

End Module
