Imports Microsoft.Win32

Friend Class Options
    Inherits System.Windows.Forms.Form

    Friend WithEvents LogViewerText As System.Windows.Forms.TextBox
    Friend WithEvents ZENCleanupText As System.Windows.Forms.TextBox
    Friend WithEvents NalMasterCacheText As System.Windows.Forms.TextBox
    Friend WithEvents CustomTool1NameText As System.Windows.Forms.TextBox
    Friend WithEvents CustomTool1PathText As System.Windows.Forms.TextBox
    Friend WithEvents CustomTool2NameText As System.Windows.Forms.TextBox
    Friend WithEvents CustomTool2PathText As System.Windows.Forms.TextBox
    Friend WithEvents CustomTool3NameText As System.Windows.Forms.TextBox
    Friend WithEvents CustomTool3PathText As System.Windows.Forms.TextBox
    Friend WithEvents CustomTool4NameText As System.Windows.Forms.TextBox
    Friend WithEvents CustomTool4PathText As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button1 has no DialogResult, so the dialog closes only after its Click handler has saved
    ''' everything; Button2's Cancel result closes it without any writes.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        ' Each field starts with the setting in use now.
        Me.LogViewerText = AddField("Log viewer:", Form1.LogViewer, 0)
        Me.ZENCleanupText = AddField("ZenCleanup:", Form1.ZENCleanup, 1)
        Me.NalMasterCacheText = AddField("NAL cache folder:", Form1.NalMasterCache, 2)
        Me.CustomTool1NameText = AddField("Custom Tool 1 name:", Form1.CustomTool1Name, 3)
        Me.CustomTool1PathText = AddField("Custom Tool 1 path:", Form1.CustomTool1Path, 4)
        Me.CustomTool2NameText = AddField("Custom Tool 2 name:", Form1.CustomTool2Name, 5)
        Me.CustomTool2PathText = AddField("Custom Tool 2 path:", Form1.CustomTool2Path, 6)
        Me.CustomTool3NameText = AddField("Custom Tool 3 name:", Form1.CustomTool3Name, 7)
        Me.CustomTool3PathText = AddField("Custom Tool 3 path:", Form1.CustomTool3Path, 8)
        Me.CustomTool4NameText = AddField("Custom Tool 4 name:", Form1.CustomTool4Name, 9)
        Me.CustomTool4PathText = AddField("Custom Tool 4 path:", Form1.CustomTool4Path, 10)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(254, 300)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.Text = "OK"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(335, 300)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.Text = "Cancel"
        '
        'Options
        '
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(422, 335)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.ResumeLayout(False)
    End Sub

    ' Adds a label and a text box on the given row and returns the text box.
    Private Function AddField(ByVal Caption As String, ByVal Value As String, ByVal Row As Integer) As System.Windows.Forms.TextBox
        ' Rows are 26 pixels apart, with the label 3 pixels below its text box; for row 10 the
        ' label is at y=275 and the box at y=272, ending at 292, just above the buttons at y=300.
        Dim Label As New System.Windows.Forms.Label
        Label.Location = New System.Drawing.Point(12, 15 + Row * 26)
        Label.Size = New System.Drawing.Size(130, 20)
        Label.Text = Caption
        ' Assigning to the function name sets the return value, which the following lines
        ' configure before it is returned.
        AddField = New System.Windows.Forms.TextBox
        AddField.Location = New System.Drawing.Point(148, 12 + Row * 26)
        AddField.Size = New System.Drawing.Size(262, 20)
        AddField.Text = Value
        Me.Controls.Add(Label)
        Me.Controls.Add(AddField)
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim RegPtr As RegistryKey
        ' The key is the one Form1_Load reads, so the settings also hold at the next start.
        RegPtr = Registry.LocalMachine.CreateSubKey(Form1.SettingsKey)
        ' Store writes the value before returning it, so each Form1 setting changes only after its
        ' registry value has been written; if SetValue throws, that setting and every later one
        ' keep their old values.
        Form1.LogViewer = Store(RegPtr, "LogViewer", LogViewerText)
        Form1.ZENCleanup = Store(RegPtr, "ZENCleanup", ZENCleanupText)
        Form1.NalMasterCache = Store(RegPtr, "NalMasterCache", NalMasterCacheText)
        Form1.CustomTool1Name = Store(RegPtr, "CustomTool1Name", CustomTool1NameText)
        Form1.CustomTool1Path = Store(RegPtr, "CustomTool1Path", CustomTool1PathText)
        Form1.CustomTool2Name = Store(RegPtr, "CustomTool2Name", CustomTool2NameText)
        Form1.CustomTool2Path = Store(RegPtr, "CustomTool2Path", CustomTool2PathText)
        Form1.CustomTool3Name = Store(RegPtr, "CustomTool3Name", CustomTool3NameText)
        Form1.CustomTool3Path = Store(RegPtr, "CustomTool3Path", CustomTool3PathText)
        Form1.CustomTool4Name = Store(RegPtr, "CustomTool4Name", CustomTool4NameText)
        Form1.CustomTool4Path = Store(RegPtr, "CustomTool4Path", CustomTool4PathText)
        RegPtr.Close()
        ' Setting DialogResult ends a modal ShowDialog; Close also covers a form that was shown
        ' non-modally or not shown at all.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the text as a string value even when it is empty, so an emptied field replaces the
    ''' stored setting instead of deleting it.
    ''' </summary>
    Private Function Store(ByVal RegPtr As RegistryKey, ByVal Name As String, ByVal Field As System.Windows.Forms.TextBox) As String
        RegPtr.SetValue(Name, Field.Text)
        Store = Field.Text
    End Function
End Class
