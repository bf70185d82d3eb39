<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetupForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetupForm))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BeepOnScanCheck = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.MobileNumEdit = New System.Windows.Forms.TextBox()
        Me.PortEdit = New System.Windows.Forms.TextBox()
        Me.HostEdit = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SoundsPathEdit = New System.Windows.Forms.ComboBox()
        Me.WriteLogCheck = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.KeepBusyCheck = New System.Windows.Forms.CheckBox()
        Me.BusySoundCheck = New System.Windows.Forms.CheckBox()
        Me.BusySoundLabel = New System.Windows.Forms.Label()
        Me.RDPFileEdit = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.MainPage = New System.Windows.Forms.TabPage()
        Me.AddPage = New System.Windows.Forms.TabPage()
        Me.NoShiftLabel = New System.Windows.Forms.Label()
        Me.NoShiftCheck = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ScanTimeOut = New System.Windows.Forms.TextBox()
        Me.BarCodeKeepBusyLabel = New System.Windows.Forms.Label()
        Me.BarCodeKeepBusyCheck = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MainTabControl.SuspendLayout()
        Me.MainPage.SuspendLayout()
        Me.AddPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(36, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 26)
        Me.Label4.Text = "Сигнал ШК"
        '
        'BeepOnScanCheck
        '
        Me.BeepOnScanCheck.Checked = True
        Me.BeepOnScanCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BeepOnScanCheck.Enabled = False
        Me.BeepOnScanCheck.Location = New System.Drawing.Point(8, -5)
        Me.BeepOnScanCheck.Name = "BeepOnScanCheck"
        Me.BeepOnScanCheck.Size = New System.Drawing.Size(32, 29)
        Me.BeepOnScanCheck.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(145, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 28)
        Me.Label2.Text = "Port"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 34)
        Me.Label1.Text = "Host"
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(111, 15)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(100, 31)
        Me.CancelButton.TabIndex = 16
        Me.CancelButton.Text = "Cancel"
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(5, 15)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(100, 31)
        Me.OkButton.TabIndex = 17
        Me.OkButton.Text = "Ok"
        '
        'MobileNumEdit
        '
        Me.MobileNumEdit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.MobileNumEdit.Location = New System.Drawing.Point(82, 46)
        Me.MobileNumEdit.Name = "MobileNumEdit"
        Me.MobileNumEdit.Size = New System.Drawing.Size(56, 21)
        Me.MobileNumEdit.TabIndex = 1
        '
        'PortEdit
        '
        Me.PortEdit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PortEdit.Location = New System.Drawing.Point(185, 46)
        Me.PortEdit.Name = "PortEdit"
        Me.PortEdit.Size = New System.Drawing.Size(48, 21)
        Me.PortEdit.TabIndex = 19
        Me.PortEdit.Visible = False
        '
        'HostEdit
        '
        Me.HostEdit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.HostEdit.Location = New System.Drawing.Point(82, 7)
        Me.HostEdit.Name = "HostEdit"
        Me.HostEdit.Size = New System.Drawing.Size(152, 21)
        Me.HostEdit.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 28)
        Me.Label3.Text = "Mobile num"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(8, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 26)
        Me.Label5.Text = "Sounds"
        '
        'SoundsPathEdit
        '
        Me.SoundsPathEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SoundsPathEdit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.SoundsPathEdit.Items.Add("")
        Me.SoundsPathEdit.Items.Add("\Flash File Store\buhta\sounds")
        Me.SoundsPathEdit.Items.Add("\Application\buhta\sounds")
        Me.SoundsPathEdit.Items.Add("\Storage Card\buhta\sounds")
        Me.SoundsPathEdit.Location = New System.Drawing.Point(81, 89)
        Me.SoundsPathEdit.Name = "SoundsPathEdit"
        Me.SoundsPathEdit.Size = New System.Drawing.Size(152, 20)
        Me.SoundsPathEdit.TabIndex = 2
        '
        'WriteLogCheck
        '
        Me.WriteLogCheck.Location = New System.Drawing.Point(121, -5)
        Me.WriteLogCheck.Name = "WriteLogCheck"
        Me.WriteLogCheck.Size = New System.Drawing.Size(32, 29)
        Me.WriteLogCheck.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(149, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 21)
        Me.Label6.Text = "Сохран. лог"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(36, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 23)
        Me.Label7.Text = "Активность"
        '
        'KeepBusyCheck
        '
        Me.KeepBusyCheck.Checked = True
        Me.KeepBusyCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KeepBusyCheck.Location = New System.Drawing.Point(8, 27)
        Me.KeepBusyCheck.Name = "KeepBusyCheck"
        Me.KeepBusyCheck.Size = New System.Drawing.Size(32, 33)
        Me.KeepBusyCheck.TabIndex = 22
        '
        'BusySoundCheck
        '
        Me.BusySoundCheck.Checked = True
        Me.BusySoundCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BusySoundCheck.Location = New System.Drawing.Point(121, 27)
        Me.BusySoundCheck.Name = "BusySoundCheck"
        Me.BusySoundCheck.Size = New System.Drawing.Size(32, 33)
        Me.BusySoundCheck.TabIndex = 24
        '
        'BusySoundLabel
        '
        Me.BusySoundLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BusySoundLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.BusySoundLabel.Location = New System.Drawing.Point(149, 37)
        Me.BusySoundLabel.Name = "BusySoundLabel"
        Me.BusySoundLabel.Size = New System.Drawing.Size(64, 22)
        Me.BusySoundLabel.Text = "Сигнал"
        '
        'RDPFileEdit
        '
        Me.RDPFileEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RDPFileEdit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.RDPFileEdit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.RDPFileEdit.Items.Add("mstsc40.exe")
        Me.RDPFileEdit.Items.Add("wpctsc.exe")
        Me.RDPFileEdit.Items.Add("\Program Files\RD_client\wpctsc.exe")
        Me.RDPFileEdit.Items.Add("\Program Files\WalTscClient\240x320_zoom.lnk")
        Me.RDPFileEdit.Items.Add("\Program Files\WalTscClient\240x320_zoom_scroll.lnk")
        Me.RDPFileEdit.Items.Add("\Program Files\RD_client\bm.rdp")
        Me.RDPFileEdit.Items.Add("\Program Files\RD_client\bm.lnk")
        Me.RDPFileEdit.Location = New System.Drawing.Point(81, 124)
        Me.RDPFileEdit.Name = "RDPFileEdit"
        Me.RDPFileEdit.Size = New System.Drawing.Size(152, 20)
        Me.RDPFileEdit.TabIndex = 27
        Me.RDPFileEdit.Text = "wpctsc.exe"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(8, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 28)
        Me.Label8.Text = "RDP Client"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.MainPage)
        Me.MainTabControl.Controls.Add(Me.AddPage)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.None
        Me.MainTabControl.Location = New System.Drawing.Point(-3, 52)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(240, 199)
        Me.MainTabControl.TabIndex = 37
        '
        'MainPage
        '
        Me.MainPage.Controls.Add(Me.PortEdit)
        Me.MainPage.Controls.Add(Me.SoundsPathEdit)
        Me.MainPage.Controls.Add(Me.HostEdit)
        Me.MainPage.Controls.Add(Me.Label8)
        Me.MainPage.Controls.Add(Me.Label3)
        Me.MainPage.Controls.Add(Me.RDPFileEdit)
        Me.MainPage.Controls.Add(Me.MobileNumEdit)
        Me.MainPage.Controls.Add(Me.Label1)
        Me.MainPage.Controls.Add(Me.Label2)
        Me.MainPage.Controls.Add(Me.Label5)
        Me.MainPage.Location = New System.Drawing.Point(0, 0)
        Me.MainPage.Name = "MainPage"
        Me.MainPage.Size = New System.Drawing.Size(240, 174)
        Me.MainPage.Text = "Главная"
        '
        'AddPage
        '
        Me.AddPage.Controls.Add(Me.NoShiftLabel)
        Me.AddPage.Controls.Add(Me.Label6)
        Me.AddPage.Controls.Add(Me.NoShiftCheck)
        Me.AddPage.Controls.Add(Me.WriteLogCheck)
        Me.AddPage.Controls.Add(Me.Label9)
        Me.AddPage.Controls.Add(Me.ScanTimeOut)
        Me.AddPage.Controls.Add(Me.BarCodeKeepBusyLabel)
        Me.AddPage.Controls.Add(Me.Label4)
        Me.AddPage.Controls.Add(Me.Label7)
        Me.AddPage.Controls.Add(Me.BusySoundLabel)
        Me.AddPage.Controls.Add(Me.BarCodeKeepBusyCheck)
        Me.AddPage.Controls.Add(Me.BeepOnScanCheck)
        Me.AddPage.Controls.Add(Me.BusySoundCheck)
        Me.AddPage.Controls.Add(Me.KeepBusyCheck)
        Me.AddPage.Location = New System.Drawing.Point(0, 0)
        Me.AddPage.Name = "AddPage"
        Me.AddPage.Size = New System.Drawing.Size(240, 174)
        Me.AddPage.Text = "Дополнительно"
        '
        'NoShiftLabel
        '
        Me.NoShiftLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.NoShiftLabel.Location = New System.Drawing.Point(36, 69)
        Me.NoShiftLabel.Name = "NoShiftLabel"
        Me.NoShiftLabel.Size = New System.Drawing.Size(75, 23)
        Me.NoShiftLabel.Text = "Постоянно"
        '
        'NoShiftCheck
        '
        Me.NoShiftCheck.Location = New System.Drawing.Point(8, 59)
        Me.NoShiftCheck.Name = "NoShiftCheck"
        Me.NoShiftCheck.Size = New System.Drawing.Size(32, 33)
        Me.NoShiftCheck.TabIndex = 42
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(12, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 22)
        Me.Label9.Text = "Таймаут"
        '
        'ScanTimeOut
        '
        Me.ScanTimeOut.Location = New System.Drawing.Point(82, 107)
        Me.ScanTimeOut.Name = "ScanTimeOut"
        Me.ScanTimeOut.Size = New System.Drawing.Size(52, 22)
        Me.ScanTimeOut.TabIndex = 36
        Me.ScanTimeOut.Text = "700"
        '
        'BarCodeKeepBusyLabel
        '
        Me.BarCodeKeepBusyLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.BarCodeKeepBusyLabel.Location = New System.Drawing.Point(149, 69)
        Me.BarCodeKeepBusyLabel.Name = "BarCodeKeepBusyLabel"
        Me.BarCodeKeepBusyLabel.Size = New System.Drawing.Size(87, 23)
        Me.BarCodeKeepBusyLabel.Text = "Проверка ШК"
        '
        'BarCodeKeepBusyCheck
        '
        Me.BarCodeKeepBusyCheck.Location = New System.Drawing.Point(121, 59)
        Me.BarCodeKeepBusyCheck.Name = "BarCodeKeepBusyCheck"
        Me.BarCodeKeepBusyCheck.Size = New System.Drawing.Size(32, 33)
        Me.BarCodeKeepBusyCheck.TabIndex = 34
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 15)
        '
        'SetupForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Menu = Me.mainMenu1
        Me.Name = "SetupForm"
        Me.Text = "Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainTabControl.ResumeLayout(False)
        Me.MainPage.ResumeLayout(False)
        Me.AddPage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BeepOnScanCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents MobileNumEdit As System.Windows.Forms.TextBox
    Friend WithEvents PortEdit As System.Windows.Forms.TextBox
    Friend WithEvents HostEdit As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SoundsPathEdit As System.Windows.Forms.ComboBox
    Friend WithEvents WriteLogCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents KeepBusyCheck As System.Windows.Forms.CheckBox
    Friend WithEvents BusySoundCheck As System.Windows.Forms.CheckBox
    Friend WithEvents BusySoundLabel As System.Windows.Forms.Label
    Friend WithEvents RDPFileEdit As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents MainPage As System.Windows.Forms.TabPage
    Friend WithEvents AddPage As System.Windows.Forms.TabPage
    Friend WithEvents BarCodeKeepBusyCheck As System.Windows.Forms.CheckBox
    Friend WithEvents BarCodeKeepBusyLabel As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ScanTimeOut As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NoShiftCheck As System.Windows.Forms.CheckBox
    Friend WithEvents NoShiftLabel As System.Windows.Forms.Label

End Class
