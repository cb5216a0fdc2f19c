Imports Microsoft.Win32

''' <summary>
''' Lets the user pick up to three groups of debug settings and saves their current registry values
''' as a .reg file.
''' </summary>
Friend Class Export
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.Location = New System.Drawing.Point(14, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(300, 20)
        Me.CheckBox1.Text = "Workstation Manager and policies"
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.Location = New System.Drawing.Point(14, 36)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(300, 20)
        Me.CheckBox2.Text = "Application Launcher"
        '
        'CheckBox3
        '
        Me.CheckBox3.Checked = True
        Me.CheckBox3.Location = New System.Drawing.Point(14, 60)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(300, 20)
        Me.CheckBox3.Text = "Ziswin and Desktop Management Server Install"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(158, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.Text = "Export"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(239, 92)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.Text = "Cancel"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "reg"
        Me.SaveFileDialog1.Filter = "Registry Files (*.reg)|*.reg|All Files (*.*)|*.*"
        '
        'Export
        '
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(326, 127)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Export"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Settings"
        Me.ResumeLayout(False)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveFileDialog1.InitialDirectory = Form1.PersonalPath
        SaveFileDialog1.FileName = ""
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            WriteRegFile(SaveFileDialog1.FileName)
            ' The OK result is set only after the file is written, so cancelling the save dialog
            ' keeps this form open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ' Writes the checked groups as a file that regedit imports, as Import hands it over.
    Public Sub WriteRegFile(ByVal FileName As String)
        Dim Lines As New System.Text.StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf)
        If CheckBox1.Checked Then AddKey(Lines, Registry.LocalMachine, Form1.AgentDebugKey, Nothing)
        If CheckBox2.Checked Then AddKey(Lines, Registry.LocalMachine, Form1.NALDebugKey, Nothing)
        If CheckBox3.Checked Then
            ' This key holds more than debug switches, so only the two log values are taken, one
            ' from each hive.
            AddKey(Lines, Registry.LocalMachine, Form1.ZENworksKey, "ZISWin Log")
            AddKey(Lines, Registry.CurrentUser, Form1.ZENworksKey, "ZWInstal.dll Log")
        End If
        ' Encoding.Unicode writes UTF-16 with a byte-order mark, the encoding that goes with the
        ' version 5.00 header.
        System.IO.File.WriteAllText(FileName, Lines.ToString(), System.Text.Encoding.Unicode)
    End Sub

    ' Adds the key and its values, or only the value OnlyValue names where it is given.
    Private Sub AddKey(ByVal Lines As System.Text.StringBuilder, ByVal Hive As RegistryKey, ByVal DebugKey As String, ByVal OnlyValue As String)
        Dim DebugKeyPtr As RegistryKey = Hive.OpenSubKey(DebugKey)
        ' An absent key adds no section header at all.
        If DebugKeyPtr Is Nothing Then Exit Sub
        ' The key constants hold doubled backslashes; a .reg file takes single ones.
        Lines.Append(vbCrLf & "[" & Hive.Name & "\" & DebugKey.Replace("\\", "\") & "]" & vbCrLf)
        For Each ValueName As String In DebugKeyPtr.GetValueNames()
            ' VB treats a Nothing OnlyValue as equal to "", so passing Nothing exports every value
            ' of the key.
            If OnlyValue <> "" And ValueName <> OnlyValue Then Continue For
            Dim Value As Object = DebugKeyPtr.GetValue(ValueName)
            If TypeOf Value Is Integer Then
                ' Registry DWORDs come back as Integer, and x8 gives eight lowercase hex digits: 3
                ' becomes dword:00000003 and -1 becomes dword:ffffffff.
                Lines.Append(Quote(ValueName) & "=dword:" & CInt(Value).ToString("x8") & vbCrLf)
            Else
                Lines.Append(Quote(ValueName) & "=" & Quote(Value.ToString()) & vbCrLf)
            End If
        Next
        DebugKeyPtr.Close()
    End Sub

    ' A .reg string escapes its backslashes and quotes.
    Private Function Quote(ByVal Text As String) As String
        ' Backslashes are doubled before quotes are escaped, so C:\Temp becomes "C:\\Temp" and the
        ' backslash added for a quote is not doubled again.
        Quote = """" & Text.Replace("\", "\\").Replace("""", "\""") & """"
    End Function
End Class
