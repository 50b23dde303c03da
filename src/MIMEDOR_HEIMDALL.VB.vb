' Loads monitoring and API settings from a per-user registry key into the form's controls, then
' validates and writes them back when OK is clicked. Load fills the adapter and drive lists before
' reading stored values, so saved choices override the list defaults. Changing the drive or
' adapter, or loading a "-----" mode, relabels the OK button, and that relabel is what makes OK
' restart the application after saving. The mode choice decides which of two JSON-RPC endpoints,
' held in shared fields, appears in the endpoint box.
Imports System.Net.NetworkInformation
Imports System.IO

Public Class frmSettings

    Dim MODE As String = ""
    Dim MONITORED_HDD As String = "C:\"
    Dim MONITORED_NET As String = "Ethernet"
    Dim API_PROTOCOL As String = ""
    Dim API_URL = ""
    Dim API_ID_NODE = "1"
    Dim API_KEY = ""
    Dim API_AUTH = ""
    Dim API_JSONRPC_GN = "http://localhost:16888/rpc"
    Dim API_JSONRPC_EN = "http://localhost:17888/rpc"
    Dim API_JSONRPC = ""

    Public Function ListHDDs() As String()
        Return System.IO.Directory.GetLogicalDrives
    End Function
    Private Sub AskToSaveAndRestart()
        btnOK.Text = "Save and Restart"
    End Sub
    Private Sub FrmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim category As New PerformanceCounterCategory("Network Interface")
            For Each adapter As String In category.GetInstanceNames
                Console.WriteLine(adapter)
                If adapter.Contains("local") Then
                Else
                    cboNIC.Items.Add(adapter)
                    cboNIC.Text = adapter
                End If
            Next


            For Each drive As String In ListHDDs()
                cboHDD.Items.Add(drive)

            Next
            Dim key As Microsoft.Win32.RegistryKey
            ' The key is opened read-only. If the subkey is absent, key is Nothing, so the first
            ' GetValue throws and the catch leaves the list defaults showing.
            key = My.Computer.Registry.CurrentUser.OpenSubKey("Software\TormeRoMIMEDOR\v1", False)


            cboMode.Text = key.GetValue("MODE", "EDGE | ELITE")
            MODE = key.GetValue("MODE", "EDGE | ELITE")

            If MODE = "-----" Then AskToSaveAndRestart()

            cboMode.Text = MODE
            cboHDD.Text = key.GetValue("SYS_HDD1", "C:\")
            cboNIC.Text = key.GetValue("SYS_NET1", "")
            cboAPIProtocol.Text = key.GetValue("API_PROTOCOL", "http://")
            txtAPI_Hostname.Text = key.GetValue("API_HOSTNAME", "")
            ' With no stored node ID, CInt of the "" default throws and jumps to the catch, so the
            ' API key, auth and endpoint values below it are not loaded.
            numID_NODE.Value = CInt(key.GetValue("API_ID_NODE", ""))
            txtAPI_KEY.Text = key.GetValue("API_KEY", "")
            txtAPI_AUTH.Text = key.GetValue("API_AUTH", "")
            ' These overwrite the field initialisers and are read by CboMode_SelectedIndexChanged.
            API_JSONRPC_GN = key.GetValue("API_JSONRPC_GN", "http://localhost:16888/rpc")
            API_JSONRPC_EN = key.GetValue("API_JSONRPC_EN", "http://localhost:17888/rpc")
            key.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Checks run in order and stop at the first empty field; the protocol and node ID are
        ' never checked.
        If cboMode.Text.Length = 0 Then
            MsgBox("You must select a mode.")
            Exit Sub
        ElseIf cboHDD.Text.Length = 0 Then
            MsgBox("You must select a drive.")
            Exit Sub
        ElseIf cboNIC.Text.Length = 0 Then
            MsgBox("You must select a network adapter.")
            Exit Sub
        ElseIf txtAPI_Hostname.Text.Length = 0 Then
            MsgBox("You must specify a hostname.")
            Exit Sub
        ElseIf txtAPI_KEY.Text.Length = 0 Then
            MsgBox("You must specify an API key.")
            Exit Sub
        ElseIf txtAPI_AUTH.Text.Length = 0 Then
            MsgBox("You must specify an API auth key.")
            Exit Sub
        Else
            Dim key As Microsoft.Win32.RegistryKey
            key = My.Computer.Registry.CurrentUser.CreateSubKey("Software\TormeRoMIMEDOR\v1")
            key.SetValue("MODE", cboMode.Text)
            key.SetValue("SYS_HDD1", cboHDD.Text)
            key.SetValue("SYS_NET1", cboNIC.Text)
            key.SetValue("API_PROTOCOL", cboAPIProtocol.Text)
            key.SetValue("API_HOSTNAME", txtAPI_Hostname.Text)
            key.SetValue("API_ID_NODE", numID_NODE.Value)
            key.SetValue("API_KEY", txtAPI_KEY.Text)
            key.SetValue("API_AUTH", txtAPI_AUTH.Text)
            ' The stored endpoints are always reset to these fixed values, not the loaded ones.
            key.SetValue("API_JSONRPC_GN", "http://localhost:16888/rpc")
            key.SetValue("API_JSONRPC_EN", "http://localhost:17888/rpc")
            key.Close()

            ' "OK" has two characters, so only the "Save and Restart" label passes this test.
            If btnOK.Text.Length > 2 Then
                Application.Restart()
            End If
        End If

    End Sub

    Private Sub AskToSaveAndRestart(sender As Object, e As EventArgs) Handles cboHDD.SelectedIndexChanged, cboNIC.SelectedIndexChanged
        btnOK.Text = "Save and Restart"
    End Sub

    Private Sub CboMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMode.SelectedIndexChanged
        ' Any mode text containing "EDGE", including the default "EDGE | ELITE", selects the EN
        ' endpoint.
        If cboMode.Text.Contains("EDGE") Then
            Me.txtJSON_API.Text = API_JSONRPC_EN
        Else
            Me.txtJSON_API.Text = API_JSONRPC_GN
        End If

    End Sub

End Class
