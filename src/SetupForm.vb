''' <summary>
''' Edits the application's host, port, sound, logging and scanning settings in a dialog and keeps
''' them as string values under one registry key in the current user hive. On load, each control is
''' filled from the registry, or from a default when the key or value is absent. OK writes the
''' controls back and then closes. Cancel closes without writing. The keep-busy check box turns the
''' busy-sound and no-shift options on or off, both on load and whenever it changes, and clears them
''' when it is off.
''' </summary>
Public Class SetupForm

    ''' <summary>
    ''' Runs the form's default instance as the application's message loop.
    ''' </summary>
    Shared Sub Main()
        Application.Run(SetupForm)
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub InfoLabel_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub SetupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '' Load settings from Registry
        Dim regValue As String
        ' Passing a control property ByRef makes VB copy the loaded string back into it. For check
        ' boxes the text "True" or "False" is converted to a Boolean.
        LoadValueFromRegistry("Host", HostEdit.Text, "192.168.0.11")
        LoadValueFromRegistry("Port", PortEdit.Text, "13000")
        LoadValueFromRegistry("MobileNum", MobileNumEdit.Text, "1")
        LoadValueFromRegistry("SoundsPath", SoundsPathEdit.Text, "")
        LoadValueFromRegistry("BeepOnScan", BeepOnScanCheck.Checked, "True")
        LoadValueFromRegistry("WriteLog", WriteLogCheck.Checked, "False")
        LoadValueFromRegistry("KeepBusy", KeepBusyCheck.Checked, "True")
        LoadValueFromRegistry("PlayBusySound", BusySoundCheck.Checked, "True")
        LoadValueFromRegistry("BarCodeKeepBusy", BarCodeKeepBusyCheck.Checked, "False")
        LoadValueFromRegistry("ScanTimeOut", ScanTimeOut.Text, "700")
        LoadValueFromRegistry("NoShift", NoShiftCheck.Checked, "False")

        '' RDP FORM
        regValue = ""
        ' The loaded name is added to the list only if it is not empty and not already there, so a
        ' value missing from the designer items still shows as the current text.
        LoadValueFromRegistry("RemoteFile", regValue, "wpctsc.exe")
        If Not String.IsNullOrEmpty(regValue) And Not Me.RDPFileEdit.Items.Contains(regValue) Then
            Me.RDPFileEdit.Items.Add(regValue)
        End If
        Me.RDPFileEdit.Text = regValue

        BusySoundCheck.Enabled = KeepBusyCheck.Checked
        BusySoundLabel.Enabled = KeepBusyCheck.Checked
        NoShiftCheck.Enabled = KeepBusyCheck.Checked
        NoShiftLabel.Enabled = KeepBusyCheck.Checked

        ' Unchecking happens after disabling, so a disabled option is never saved as checked.
        If Not BusySoundCheck.Enabled Then
            BusySoundCheck.Checked = False
            NoShiftCheck.Checked = False
        End If
    End Sub

    Private Sub OkButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        '' Save Settings to Registry
        StoreValueToRegistry("Host", HostEdit.Text)
        StoreValueToRegistry("Port", PortEdit.Text)
        StoreValueToRegistry("MobileNum", MobileNumEdit.Text)
        StoreValueToRegistry("SoundsPath", SoundsPathEdit.Text)
        StoreValueToRegistry("BeepOnScan", BeepOnScanCheck.Checked)
        StoreValueToRegistry("WriteLog", WriteLogCheck.Checked)
        StoreValueToRegistry("KeepBusy", KeepBusyCheck.Checked)
        StoreValueToRegistry("PlayBusySound", BusySoundCheck.Checked)
        StoreValueToRegistry("RemoteFile", RDPFileEdit.Text)
        StoreValueToRegistry("BarCodeKeepBusy", BarCodeKeepBusyCheck.Checked)
        StoreValueToRegistry("NoShift", NoShiftCheck.Checked)
        ' Every other setting is already stored before the timeout is parsed. A non-numeric
        ' timeout shows the parse error and keeps the form open without writing ScanTimeOut. Text
        ' like " 700 " is trimmed by Integer.Parse and stored as "700".
        Try
            Dim timeout As Integer = Integer.Parse(ScanTimeOut.Text)
            StoreValueToRegistry("ScanTimeOut", timeout.ToString())
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub CancelButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Repeats the gating done on load, so both paths leave the dependent options in the same
    ''' state.
    ''' </summary>
    Private Sub KeepBusyCheck_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeepBusyCheck.CheckStateChanged
        BusySoundCheck.Enabled = KeepBusyCheck.Checked
        BusySoundLabel.Enabled = KeepBusyCheck.Checked
        NoShiftCheck.Enabled = KeepBusyCheck.Checked
        NoShiftLabel.Enabled = KeepBusyCheck.Checked

        If Not BusySoundCheck.Enabled Then
            BusySoundCheck.Checked = False
            NoShiftCheck.Checked = False
        End If
    End Sub

    '' Registry key under HKEY_CURRENT_USER that holds the settings
    Private Const RegistryKeyName As String = "Software\BuhtaWM"

    Private Sub LoadValueFromRegistry(ByVal name As String, ByRef value As String, ByVal defaultValue As String)
        ' OpenSubKey returns Nothing when the key does not exist yet, as on first run, and then
        ' every setting takes its default.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegistryKeyName)
            If key Is Nothing Then
                value = defaultValue
            Else
                ' GetValue falls back to defaultValue when this one value is missing.
                value = key.GetValue(name, defaultValue).ToString()
            End If
        End Using
    End Sub

    Private Sub StoreValueToRegistry(ByVal name As String, ByVal value As String)
        ' CreateSubKey opens the key for writing, creating it first if needed, so saving works on
        ' first run.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryKeyName)
            key.SetValue(name, value)
        End Using
    End Sub

End Class
