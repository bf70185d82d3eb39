''' <summary>
''' Tests a settings dialog that loads its fields from a registry key under the current user and, on
''' OK, writes them back. xUnit builds a fresh instance for each test, so the constructor's delete
''' gives every test an empty key to start from. A test opens the form through Open, reaches
''' controls by name with Find, seeds the key with Store and reads the result with Stored. Tests
''' that leave the form open dispose it in Finally. Tests where OK or Cancel closes the form instead
''' assert that it is already disposed.
''' </summary>
Public Class SetupFormTests

    ''' <summary>
    ''' Path relative to HKEY_CURRENT_USER, shared by the constructor and every helper, so seeding,
    ''' reading and cleanup all touch the same key.
    ''' </summary>
    Private Const KeyName As String = "Software\BuhtaWM"

    Public Sub New()
        ' Passing False means a missing key raises no exception, so the first test on a clean
        ' machine still runs.
        Registry.CurrentUser.DeleteSubKeyTree(KeyName, False)
    End Sub

    Private Shared Function Open() As SetupForm
        Dim form As New SetupForm()
        form.Show()
        ' Pumps queued window messages so work posted while the form is shown is handled before
        ' any control is inspected.
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' True searches nested containers too. If no control has the name, the (0) index throws,
        ' and a control of another type makes CType throw, so a renamed or retyped control fails
        ' the test at once.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Stored(ByVal name As String) As Object
        ' OpenSubKey gives Nothing for an absent key, and GetValue gives Nothing for an absent
        ' value, so tests can assert that something was never written.
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyName)
            If key Is Nothing Then Return Nothing
            Return key.GetValue(name)
        End Using
    End Function

    Private Shared Sub Store(ByVal ParamArray pairs() As String)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            For i As Integer = 0 To pairs.Length - 1 Step 2
                key.SetValue(pairs(i), pairs(i + 1))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OpensWithDefaultsWhenNothingIsStored()
        Dim form As SetupForm = Open()
        Try
            Assert.Equal("192.168.0.11", Find(Of TextBox)(form, "HostEdit").Text)
            Assert.Equal("13000", Find(Of TextBox)(form, "PortEdit").Text)
            Assert.Equal("1", Find(Of TextBox)(form, "MobileNumEdit").Text)
            Assert.Equal("", Find(Of ComboBox)(form, "SoundsPathEdit").Text)
            Assert.Equal("700", Find(Of TextBox)(form, "ScanTimeOut").Text)
            Assert.Equal("wpctsc.exe", Find(Of ComboBox)(form, "RDPFileEdit").Text)
            Assert.True(Find(Of CheckBox)(form, "BeepOnScanCheck").Checked)
            Assert.False(Find(Of CheckBox)(form, "WriteLogCheck").Checked)
            Assert.True(Find(Of CheckBox)(form, "KeepBusyCheck").Checked)
            Assert.True(Find(Of CheckBox)(form, "BusySoundCheck").Checked)
            Assert.False(Find(Of CheckBox)(form, "BarCodeKeepBusyCheck").Checked)
            Assert.False(Find(Of CheckBox)(form, "NoShiftCheck").Checked)
            ' Merely opening the form writes nothing, so the key still holds no Host.
            Assert.Null(Stored("Host"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OpensWithStoredSettings()
        ' Every value is stored as text, booleans as "True" or "False", which is the format the
        ' form is expected to parse.
        Store("Host", "10.1.2.3", "Port", "14000", "MobileNum", "7", "SoundsPath", "\Storage Card\buhta\sounds",
              "BeepOnScan", "False", "WriteLog", "True", "KeepBusy", "False", "PlayBusySound", "True",
              "BarCodeKeepBusy", "True", "ScanTimeOut", "900", "NoShift", "True", "RemoteFile", "\My\client.exe")
        Dim form As SetupForm = Open()
        Try
            Assert.Equal("10.1.2.3", Find(Of TextBox)(form, "HostEdit").Text)
            Assert.Equal("14000", Find(Of TextBox)(form, "PortEdit").Text)
            Assert.Equal("7", Find(Of TextBox)(form, "MobileNumEdit").Text)
            Assert.Equal("\Storage Card\buhta\sounds", Find(Of ComboBox)(form, "SoundsPathEdit").Text)
            Assert.Equal("900", Find(Of TextBox)(form, "ScanTimeOut").Text)
            Assert.False(Find(Of CheckBox)(form, "BeepOnScanCheck").Checked)
            Assert.True(Find(Of CheckBox)(form, "WriteLogCheck").Checked)
            Assert.True(Find(Of CheckBox)(form, "BarCodeKeepBusyCheck").Checked)
            Dim rdp As ComboBox = Find(Of ComboBox)(form, "RDPFileEdit")
            ' The stored RemoteFile must appear in the combo's item list as well as being its
            ' current text.
            Assert.Contains("\My\client.exe", rdp.Items.Cast(Of String)())
            Assert.Equal("\My\client.exe", rdp.Text)
            Assert.False(Find(Of CheckBox)(form, "KeepBusyCheck").Checked)
            ' KeepBusy is stored as False, so both dependent boxes come up disabled and unchecked,
            ' even though PlayBusySound was stored as True.
            For Each name As String In {"BusySoundCheck", "NoShiftCheck"}
                Assert.False(Find(Of CheckBox)(form, name).Enabled)
                Assert.False(Find(Of CheckBox)(form, name).Checked)
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OkStoresEverySettingAndCloses()
        Dim form As SetupForm = Open()
        Find(Of TextBox)(form, "HostEdit").Text = "10.9.8.7"
        Find(Of TextBox)(form, "MobileNumEdit").Text = "3"
        Find(Of ComboBox)(form, "SoundsPathEdit").Text = "\Application\buhta\sounds"
        Find(Of ComboBox)(form, "RDPFileEdit").Text = "mstsc40.exe"
        Find(Of CheckBox)(form, "WriteLogCheck").Checked = True
        Find(Of CheckBox)(form, "BarCodeKeepBusyCheck").Checked = True
        Find(Of CheckBox)(form, "NoShiftCheck").Checked = True
        Find(Of CheckBox)(form, "BusySoundCheck").Checked = False
        ' The leading space and zero check normalisation: the assertion on ScanTimeOut below
        ' expects "700".
        Find(Of TextBox)(form, "ScanTimeOut").Text = " 0700"
        Find(Of Button)(form, "OkButton").PerformClick()
        Application.DoEvents()

        ' OK closes and disposes the form itself, which is why this test has no Finally.
        Assert.True(form.IsDisposed)
        Assert.Equal("10.9.8.7", Stored("Host"))
        ' Port and BeepOnScan were never edited, yet their defaults, "13000" and "True", are still
        ' written.
        Assert.Equal("13000", Stored("Port"))
        Assert.Equal("3", Stored("MobileNum"))
        Assert.Equal("\Application\buhta\sounds", Stored("SoundsPath"))
        Assert.Equal("True", Stored("BeepOnScan"))
        Assert.Equal("True", Stored("WriteLog"))
        Assert.Equal("True", Stored("KeepBusy"))
        Assert.Equal("False", Stored("PlayBusySound"))
        Assert.Equal("mstsc40.exe", Stored("RemoteFile"))
        Assert.Equal("True", Stored("BarCodeKeepBusy"))
        Assert.Equal("True", Stored("NoShift"))
        Assert.Equal("700", Stored("ScanTimeOut"))
    End Sub

    <Fact>
    Public Sub OkWithATimeoutThatIsNotANumberShowsTheErrorAndStaysOpen()
        Dim form As SetupForm = Open()
        Dim shown As Form = Nothing
        ' A Windows Forms timer ticks on the UI thread while the error window runs its own message
        ' loop. It finds any open form other than the settings form, records it and closes it, so
        ' PerformClick can return and the test does not hang.
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open IsNot form Then shown = open
                Next
                If shown IsNot Nothing Then
                    timer.Stop()
                    shown.Close()
                End If
            End Sub
        Try
            Find(Of TextBox)(form, "ScanTimeOut").Text = "abc"
            timer.Start()
            Find(Of Button)(form, "OkButton").PerformClick()
            Application.DoEvents()

            Assert.NotNull(shown)
            Assert.False(form.IsDisposed)
            Assert.True(form.Visible)
            ' The rejected timeout leaves the registry untouched.
            Assert.Null(Stored("ScanTimeOut"))
        Finally
            timer.Dispose()
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CancelClosesAndWritesNothing()
        Dim form As SetupForm = Open()
        Find(Of TextBox)(form, "HostEdit").Text = "10.9.8.7"
        Find(Of Button)(form, "CancelButton").PerformClick()
        Application.DoEvents()

        Assert.True(form.IsDisposed)
        ' A Nothing key proves Cancel did not even create the key, let alone the edited Host.
        Assert.Null(Registry.CurrentUser.OpenSubKey(KeyName))
    End Sub

    <Fact>
    Public Sub KeepBusyEnablesAndClearsItsOptions()
        Dim form As SetupForm = Open()
        Try
            Dim keepBusy As CheckBox = Find(Of CheckBox)(form, "KeepBusyCheck")
            Dim busySound As CheckBox = Find(Of CheckBox)(form, "BusySoundCheck")
            Dim noShift As CheckBox = Find(Of CheckBox)(form, "NoShiftCheck")
            ' NoShift is checked first so the test can observe that unchecking KeepBusy clears it.
            noShift.Checked = True

            ' Setting CheckState raises the change handling synchronously, so the assertions below
            ' see the effect without pumping messages.
            keepBusy.CheckState = CheckState.Unchecked
            Assert.False(busySound.Enabled)
            Assert.False(busySound.Checked)
            Assert.False(noShift.Enabled)
            Assert.False(noShift.Checked)
            Assert.False(Find(Of Label)(form, "BusySoundLabel").Enabled)
            Assert.False(Find(Of Label)(form, "NoShiftLabel").Enabled)

            ' Only Enabled is asserted after re-checking; the boxes' checked states are not
            ' examined here.
            keepBusy.CheckState = CheckState.Checked
            Assert.True(busySound.Enabled)
            Assert.True(noShift.Enabled)
            Assert.True(Find(Of Label)(form, "BusySoundLabel").Enabled)
            Assert.True(Find(Of Label)(form, "NoShiftLabel").Enabled)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
