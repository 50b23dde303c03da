' The tests run with HOME pointed at a new folder (see README), where Mono keeps the current
' user's registry, so the key below is never the real user's.
Public Class SettingsTests
    ''' <summary>
    ''' Registry key under the current user that the form loads its settings from and saves them to;
    ''' the tests seed and inspect it directly.
    ''' </summary>
    Const KeyPath = "Software\TormeRoMIMEDOR\v1"

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts with no stored settings;
        ' False means an absent key raises no error. FirstRun and the empty-field test depend on
        ' this.
        Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
    End Sub

    Private Shared Function Opened() As frmSettings
        Dim f As New frmSettings
        ' Show raises the form's Load event, so the lists and any stored values are in place
        ' before the caller reads them.
        f.Show()
        Return f
    End Function

    ' Fills every field and sets a two-character caption, the code's own branch that skips
    ' Application.Restart when the button is clicked.
    Private Shared Sub Fill(f As frmSettings)
        f.cboMode.SelectedItem = "GUARDIAN"
        ' Index 0 is the first drive and the first adapter; the checks compare the drive against
        ' GetLogicalDrives()(0), because the list keeps that order.
        f.cboHDD.SelectedIndex = 0
        f.cboNIC.SelectedIndex = 0
        f.cboAPIProtocol.Text = "https"
        f.txtAPI_Hostname.Text = "node.example"
        f.numID_NODE.Value = 42
        f.txtAPI_KEY.Text = "key-1"
        f.txtAPI_AUTH.Text = "auth-1"
        ' Set last, because choosing a drive or adapter above changes the caption to "Save and
        ' Restart".
        f.btnOK.Text = "OK"
    End Sub

    ' Saves a filled window and gives the adapter that it chose.
    Private Shared Function SaveFilledWindow() As String
        Using f = Opened()
            Fill(f)
            f.btnOK.PerformClick()
            ' Adapter names differ between machines, so the chosen name is returned for the
            ' checks. It is read before Using disposes the form.
            Return f.cboNIC.Text
        End Using
    End Function

    ' The values that Fill sets, as a window shows them after loading them from the key.
    Private Shared Sub AssertShowsTheFilledValues(f As frmSettings, nic As String)
        Assert.Equal("GUARDIAN", f.cboMode.Text)
        Assert.Equal(IO.Directory.GetLogicalDrives()(0), f.cboHDD.Text)
        Assert.Equal(nic, f.cboNIC.Text)
        Assert.Equal("https", f.cboAPIProtocol.Text)
        Assert.Equal("node.example", f.txtAPI_Hostname.Text)
        ' NumericUpDown.Value is a Decimal, so the expected value is written as 42D to match its
        ' type.
        Assert.Equal(42D, f.numID_NODE.Value)
        Assert.Equal("key-1", f.txtAPI_KEY.Text)
        Assert.Equal("auth-1", f.txtAPI_AUTH.Text)
    End Sub

    Private Shared Function Bytes(icon As Drawing.Icon) As Byte()
        Dim stream As New IO.MemoryStream
        ' Icon has no value equality, so the two icons are compared by their saved bytes.
        icon.Save(stream)
        Return stream.ToArray()
    End Function

    <Fact>
    Sub Start_OpensTheSettingsWindowWithItsIcon()
        ' Checks that the program's entry point is declared in frmSettings, so the program starts
        ' with this window.
        Assert.Same(GetType(frmSettings), GetType(frmSettings).Assembly.EntryPoint.DeclaringType)
        ' "$this.Icon" is the resource name the Windows Forms designer gives a form's own icon.
        Dim icon = CType(New ComponentModel.ComponentResourceManager(GetType(frmSettings)).GetObject("$this.Icon"), Drawing.Icon)
        Using f = Opened()
            Assert.Equal("MIMEDOR :: Settings", f.Text)
            Assert.Equal(Bytes(icon), Bytes(f.Icon))
        End Using
    End Sub

    <Fact>
    Sub Load_ListsAdaptersAndDrivesAndFillsStoredValues()
        ' Expected adapters are the counter instances whose names do not contain "local". Contains
        ' is case-sensitive.
        Dim adapters = New PerformanceCounterCategory("Network Interface").GetInstanceNames().Where(Function(n) Not n.Contains("local")).ToArray()
        Dim drives = IO.Directory.GetLogicalDrives()
        Using key = Registry.CurrentUser.CreateSubKey(KeyPath)
            key.SetValue("MODE", "GUARDIAN")
            key.SetValue("SYS_HDD1", drives(0))
            key.SetValue("SYS_NET1", adapters(0))
            key.SetValue("API_PROTOCOL", "https")
            key.SetValue("API_HOSTNAME", "node.example")
            ' The node ID is stored as the string "42"; the form shows it as 42D.
            key.SetValue("API_ID_NODE", "42")
            key.SetValue("API_KEY", "key-1")
            key.SetValue("API_AUTH", "auth-1")
            ' These ports differ from the defaults 16888 and 17888, which proves the endpoints
            ' below came from the key.
            key.SetValue("API_JSONRPC_GN", "http://localhost:26888/rpc")
            key.SetValue("API_JSONRPC_EN", "http://localhost:27888/rpc")
        End Using
        Using f = Opened()
            ' Assert.Equal compares sequences item by item, so the order must match as well.
            Assert.Equal(adapters, f.cboNIC.Items.Cast(Of String)())
            Assert.Equal(drives, f.cboHDD.Items.Cast(Of String)())
            AssertShowsTheFilledValues(f, adapters(0))
            f.cboMode.SelectedItem = "VALIDATOR"
            Assert.Equal("http://localhost:26888/rpc", f.txtJSON_API.Text)
            f.cboMode.SelectedItem = "EDGE | ELITE"
            Assert.Equal("http://localhost:27888/rpc", f.txtJSON_API.Text)
        End Using
    End Sub

    <Fact>
    Sub FirstRun_FillsTheListsAndNothingElse()
        Using f = Opened()
            Assert.NotEmpty(f.cboHDD.Items)
            Assert.NotEmpty(f.cboNIC.Items)
            Assert.Equal("", f.cboMode.Text)
            Assert.Equal("", f.cboHDD.Text)
            ' With no stored key, protocol defaults to "http" and the ID to 1, and the endpoint
            ' stays empty until a mode is chosen.
            Assert.Equal("http", f.cboAPIProtocol.Text)
            Assert.Equal("", f.txtAPI_Hostname.Text)
            Assert.Equal(1D, f.numID_NODE.Value)
            Assert.Equal("", f.txtAPI_KEY.Text)
            Assert.Equal("", f.txtAPI_AUTH.Text)
            Assert.Equal("", f.txtJSON_API.Text)
        End Using
    End Sub

    <Fact>
    Sub ModeChoice_ShowsTheEdgeOrTheGuardianEndpoint()
        Using f = Opened()
            f.cboMode.SelectedItem = "GUARD+EDGE"
            Assert.Equal("http://localhost:17888/rpc", f.txtJSON_API.Text)
            f.cboMode.SelectedItem = "VALIDATOR"
            Assert.Equal("http://localhost:16888/rpc", f.txtJSON_API.Text)
        End Using
    End Sub

    <Fact>
    Sub ChangingDriveOrAdapter_AsksToSaveAndRestart()
        Using f = Opened()
            f.btnOK.Text = "OK"
            ' On a first run nothing is selected, so index 0 is a real change that raises the
            ' selection event.
            f.cboHDD.SelectedIndex = 0
            Assert.Equal("Save and Restart", f.btnOK.Text)
            ' Clearing first makes the next line a real change; setting the same index again would
            ' raise no event.
            f.cboNIC.SelectedIndex = -1
            f.btnOK.Text = "OK"
            f.cboNIC.SelectedIndex = 0
            Assert.Equal("Save and Restart", f.btnOK.Text)
        End Using
    End Sub

    <Fact>
    Sub Save_WritesEveryValueToTheKey()
        Dim nic = SaveFilledWindow()
        Using key = Registry.CurrentUser.OpenSubKey(KeyPath)
            Assert.Equal("GUARDIAN", key.GetValue("MODE"))
            Assert.Equal(IO.Directory.GetLogicalDrives()(0), key.GetValue("SYS_HDD1"))
            Assert.Equal(nic, key.GetValue("SYS_NET1"))
            Assert.Equal("https", key.GetValue("API_PROTOCOL"))
            Assert.Equal("node.example", key.GetValue("API_HOSTNAME"))
            Assert.Equal("42", CStr(key.GetValue("API_ID_NODE")))
            Assert.Equal("key-1", key.GetValue("API_KEY"))
            Assert.Equal("auth-1", key.GetValue("API_AUTH"))
            ' Fill sets no endpoints, so the defaults are saved. VALIDATOR shows the GN one, and
            ' "GUARD+EDGE" and "EDGE | ELITE" show the EN one.
            Assert.Equal("http://localhost:16888/rpc", key.GetValue("API_JSONRPC_GN"))
            Assert.Equal("http://localhost:17888/rpc", key.GetValue("API_JSONRPC_EN"))
        End Using
    End Sub

    <Fact>
    Sub Save_FirstEmptyFieldShowsItsMessageAndWritesNothing()
        Dim shown As String = Nothing
        ' A Windows Forms Timer ticks on the UI thread while the modal message box runs its loop.
        ' It closes the box so PerformClick can return.
        Using f = Opened(), closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick,
                Sub()
                    ' ToArray copies the matches first, because closing a box changes OpenForms
                    ' while it is being enumerated.
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.GetType().Name = "MessageBoxForm").ToArray()
                        shown = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                        box.Close()
                    Next
                End Sub
            closer.Start()
            Fill(f)
            f.txtAPI_Hostname.Text = ""
            ' Both fields are empty, but only the hostname message is expected, so checking stops
            ' at the first empty field.
            f.txtAPI_KEY.Text = ""
            f.btnOK.PerformClick()
        End Using
        Assert.Equal("You must specify a hostname.", shown)
        ' Null shows the key was never created, so nothing was written.
        Assert.Null(Registry.CurrentUser.OpenSubKey(KeyPath))
    End Sub

    <Fact>
    Sub Restart_TheNewWindowShowsWhatWasSaved()
        ' Saving in one window and opening a fresh one is how this test treats a restart.
        Dim nic = SaveFilledWindow()
        Using f = Opened()
            AssertShowsTheFilledValues(f, nic)
            Assert.Equal("http://localhost:16888/rpc", f.txtJSON_API.Text)
        End Using
    End Sub

    <Fact>
    Sub GlobalVariables_ReadWithoutThrowingOnAMachineWithMoreThan2GB()
        Assert.Null(GlobalVariables.NodeName)
        ' ComputerInfo gives the memory as a ULong, so the property must return the full amount
        ' without throwing when it exceeds 2 GB.
        Assert.Equal(New Devices.ComputerInfo().TotalPhysicalMemory, GlobalVariables.TotalPhysicalMemory)
    End Sub
End Class
