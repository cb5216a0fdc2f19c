' Holds the form's shared settings and the handlers for its debug checkboxes and menus. Most debug
' checkboxes come in pairs: the VisibleChanged handler loads the box's state from a registry value
' through GetDebugState, and the Click handler writes it back through SetDebugState, using the
' same key and value name. Menu handlers open modal dialogs, or build command lines from the
' shared path fields and pass them to ShellExecute, so those fields must be filled before a menu
' item is used. The four custom tool items get their labels and enabled state from the name fields
' each time the Tools menu pops up, and run the matching path field when clicked.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These four custom tool items are declared WithEvents so the Handles clauses below can bind
    ''' to them; their text and enabled state are set at popup time, not at design.
    ''' </summary>
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem

#Region " Globals "
    ' Registry Key
    Public Const AgentDebugKey As String = "Software\\Novell\\ZENworks\\Debug"
    ''' <summary>
    ''' At every call site in this file, NALDebugKey and AgentDebugKey are paired with "HKLM" and
    ''' ZENworksKey with "HKCU".
    ''' </summary>
    Public Const NALDebugKey As String = "Software\\NetWare\\NAL\\1.0\\Debug"
    Public Const ZENworksKey As String = "Software\\Novell\\ZENworks"
    Public Const SettingsKey As String = "Software\\Valvinor\\ZEN Debug Control Center"
    ''' <summary>
    ''' Shared, so there is one copy for the class, reachable without a form instance. Each
    ''' Name/Path pair drives one custom tool item: the name sets its label and whether it is
    ''' enabled, and the path is what runs.
    ''' </summary>
    Public Shared CustomTool1Path As String
    Public Shared CustomTool1Name As String
    Public Shared CustomTool2Path As String
    Public Shared CustomTool2Name As String
    Public Shared CustomTool3Path As String
    Public Shared CustomTool3Name As String
    Public Shared CustomTool4Path As String
    Public Shared CustomTool4Name As String
    Public Shared PersonalPath As String
    ''' <summary>
    ''' ZenInstallPath is joined directly to a file name, so it must end with a separator:
    ''' "C:\Tools\" gives "C:\Tools\Naldiag.exe". ZENCleanup and NalMasterCache are used whole, as a
    ''' command and as a folder.
    ''' </summary>
    Public Shared ZenInstallPath As String
    Public Shared ZENCleanup As String
    Public Shared NalMasterCache As String
    ' Append (3) is the log handling checked at start.
    Public DefaultDebugLevel As Integer = 3
    Public Const DefaultViewer As String = "Notepad.exe"
    ''' <summary>
    ''' Starts as the default viewer; being Shared, any later change applies to every instance.
    ''' </summary>
    Public Shared LogViewer As String = DefaultViewer
    Public NALDebugPath As String
    Public DefaultNALDebugPath As String
    Public AgentDebugPath As String
    Public ZiswinDebugPath As String
    Public InstDebugPath As String
    Public TempPath As String
    Public ProgramsPath As String
#End Region

#Region " Debug "
    ''' <summary>
    ''' VisibleChanged fires on both show and hide, so the box is reloaded from the registry
    ''' whenever its page appears. Renaming a value means changing it in both the reader and the
    ''' writer, because each pair repeats the name. CheckBox26 has only a reader here.
    ''' </summary>
    Private Sub CheckBox26_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox26.VisibleChanged
        GetDebugState(sender, NALDebugKey, "IPC", 0, "HKLM")
    End Sub

    Private Sub CheckBox25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox25.Click
        ' The NAL value writes pass 1 as the fourth argument, while the agent policy writes
        ' further down pass 3. Copy the matching set when adding a box.
        SetDebugState(sender, NALDebugKey, "Library", -1, 1, 2, "HKLM")
    End Sub

    Private Sub CheckBox25_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox25.VisibleChanged
        GetDebugState(sender, NALDebugKey, "Library", 0, "HKLM")
    End Sub

    Private Sub CheckBox15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox15.Click
        SetDebugState(sender, NALDebugKey, "MUP", -1, 1, 2, "HKLM")
    End Sub

    Private Sub CheckBox15_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox15.VisibleChanged
        GetDebugState(sender, NALDebugKey, "MUP", 0, "HKLM")
    End Sub

    Private Sub CheckBox27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox27.Click
        SetDebugState(sender, NALDebugKey, "MSI", -1, 1, 2, "HKLM")
    End Sub

    Private Sub CheckBox27_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox27.VisibleChanged
        GetDebugState(sender, NALDebugKey, "MSI", 0, "HKLM")
    End Sub

    Private Sub CheckBox14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox14.Click
        SetDebugState(sender, NALDebugKey, "Reporting", -1, 1, 2, "HKLM")
    End Sub

    Private Sub CheckBox14_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox14.VisibleChanged
        GetDebugState(sender, NALDebugKey, "Reporting", 0, "HKLM")
    End Sub

    Private Sub CheckBox17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox17.Click
        SetDebugState(sender, NALDebugKey, "Service", -1, 1, 2, "HKLM")
    End Sub

    Private Sub CheckBox17_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox17.VisibleChanged
        GetDebugState(sender, NALDebugKey, "Service", 0, "HKLM")
    End Sub

    Private Sub CheckBox16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox16.Click
        SetDebugState(sender, NALDebugKey, "Start", -1, 1, 2, "HKLM")
    End Sub

    Private Sub CheckBox16_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox16.VisibleChanged
        GetDebugState(sender, NALDebugKey, "Start", 0, "HKLM")
    End Sub

    Private Sub CheckBox13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox13.Click
        SetDebugState(sender, NALDebugKey, "Workstation", -1, 1, 2, "HKLM")
    End Sub

    Private Sub CheckBox13_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox13.VisibleChanged
        GetDebugState(sender, NALDebugKey, "Workstation", 0, "HKLM")
    End Sub

    'NAL Debug Levels
    Private Sub CheckBox30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox30.Click
        ' The three level boxes share one argument-free call, so whichever is clicked, the level
        ' is rebuilt in one place rather than from the sender.
        SetNalDebugLevel()
    End Sub
    Private Sub CheckBox31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox31.Click
        SetNalDebugLevel()
    End Sub
    Private Sub CheckBox32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox32.Click
        SetNalDebugLevel()
    End Sub

    'Handles Right-click for Logfile view in first tab
    Private Sub MenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ' SourceControl is the control that opened the context menu, so this single item serves
        ' every log control the menu is attached to.
        ViewLogFile(ContextMenu1.SourceControl)
    End Sub

    'SetAgent Debug
    Private Sub CheckBox28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox28.Click
        ' A click has already flipped Checked; setting it back to True keeps these four boxes
        ' permanently checked. The sender is typed Object, so .checked is late-bound and depends
        ' on Option Strict being off.
        sender.checked = True
    End Sub
    Private Sub CheckBox36_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox36.Click
        sender.checked = True
    End Sub
    Private Sub CheckBox37_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox37.Click
        sender.checked = True
    End Sub
    Private Sub CheckBox38_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox38.Click
        sender.checked = True
    End Sub

    Private Sub CheckBox33_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox33.Click
        ' The agent policy boxes follow the same reader/writer pairing under AgentDebugKey.
        SetDebugState(sender, AgentDebugKey, "ReprtPol", -1, 3, 2, "HKLM")
    End Sub
    Private Sub CheckBox33_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox33.VisibleChanged
        GetDebugState(sender, AgentDebugKey, "ReprtPol", 0, "HKLM")
    End Sub
    Private Sub CheckBox34_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox34.Click
        SetDebugState(sender, AgentDebugKey, "MigrtPol", -1, 3, 2, "HKLM")
    End Sub
    Private Sub CheckBox34_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox34.VisibleChanged
        GetDebugState(sender, AgentDebugKey, "MigrtPol", 0, "HKLM")
    End Sub
    Private Sub CheckBox35_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox35.Click
        SetDebugState(sender, AgentDebugKey, "CopyPol", -1, 3, 2, "HKLM")
    End Sub
    Private Sub CheckBox35_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox35.VisibleChanged
        GetDebugState(sender, AgentDebugKey, "CopyPol", 0, "HKLM")
    End Sub
#End Region

#Region " Menu "
    Private Sub MenuItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        'about
        Dim ab As New About()
        ' ShowDialog is modal, so the main form stays blocked until About closes.
        ab.ShowDialog()
    End Sub
    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Unlike the other debug boxes, this pair reads and writes under the current user's hive. The
    ''' value name, spaces and dot included, must match exactly in both handlers.
    ''' </summary>
    Private Sub Check1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check1.Click
        'Check1 => ZEN Service Install debugging
        SetDebugState(sender, ZENworksKey, "ZWInstal.dll Log", -1, 1, 2, "HKCU")
    End Sub
    Private Sub Check1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check1.VisibleChanged
        GetDebugState(sender, ZENworksKey, "ZWInstal.dll Log", 0, "HKCU")
    End Sub
    ''' <summary>
    ''' This item and MenuItem17 launch the same program by bare file name with no folder, unlike
    ''' Naldiag below, which is prefixed with ZenInstallPath.
    ''' </summary>
    Private Sub MenuItem14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        'view status
        ShellExecute("Ziswin.exe")
    End Sub
    Private Sub MenuItem13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        'Handles Right-click for Logfile view
        ViewLogFile(ContextMenu2.SourceControl)
    End Sub
    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim exp As New Export()
        exp.ShowDialog()
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        'import is a bit more complicated
        OpenFileDialog1.InitialDirectory = PersonalPath
        ' The filter index starts at the .reg entry, and "All Files" lets other extensions be
        ' chosen.
        OpenFileDialog1.Filter = "Registry Files (*.reg)|*.reg|All Files (*.*)|*.*"
        ' Clearing FileName stops a previous selection from being offered again.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FileNames holds one entry for a single pick, so the loop covers both single and
            ' multiple selection.
            For Each filename As String In OpenFileDialog1.FileNames
                ' Quoting the path keeps a name with spaces as one argument. Regedit given a .reg
                ' file imports it, so each chosen file starts its own Regedit run.
                ShellExecute("Regedit.exe " + Chr(34) + filename + Chr(34))
            Next
        End If
    End Sub
    Private Sub MenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        'Options
        Dim op As New Options()
        op.ShowDialog()
    End Sub
    'Tools
    Private Sub MenuItem12_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        'regedit
        ShellExecute("Regedit.exe")
    End Sub
    ''' <summary>
    ''' No check is made that the file exists; a wrong ZenInstallPath yields a bad command line.
    ''' </summary>
    Private Sub MenuItem15_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        'naldiag
        ShellExecute(ZenInstallPath + "Naldiag.exe")
    End Sub
    Private Sub MenuItem16_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        'zencleanup
        ShellExecute(ZENCleanup)
    End Sub
    Private Sub MenuItem17_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        'zisview
        ShellExecute("Ziswin.exe")
    End Sub
    Private Sub MenuItem18_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        'zsr
        ShellExecute("CMD /K " + Chr(34) + ZenInstallPath + "zwsreg.exe" + Chr(34) + " /?")
    End Sub
    Private Sub MenuItem19_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        ' The /e, switch opens Explorer with the folder tree shown. The quotes keep a cache path
        ' with spaces intact.
        ShellExecute("Explorer.exe /e," + Chr(34) + NalMasterCache + Chr(34))
    End Sub
    Private Sub MenuItem23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        ' The @ stops CMD from echoing the command line, and /K leaves the output on screen.
        ShellExecute("CMD /K @ipconfig /all")
    End Sub
    'Always on top
    Private Sub MenuItem26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        ' A WinForms MenuItem does not toggle its own Checked state, so this handler flips both
        ' TopMost and the check mark together to keep them in step.
        If sender.checked = True Then
            Me.TopMost = False
            sender.checked = False
        Else
            Me.TopMost = True
            sender.checked = True
        End If
    End Sub
    Private Sub MenuItem29_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        ' The popup disables this item when its name is empty, but the path itself is never
        ' checked, so a named tool with an empty path still runs.
        ShellExecute(CustomTool1Path)
    End Sub
    Private Sub MenuItem30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem30.Click
        ShellExecute(CustomTool2Path)
    End Sub
    Private Sub MenuItem31_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem31.Click
        ShellExecute(CustomTool3Path)
    End Sub
    Private Sub MenuItem32_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem32.Click
        ShellExecute(CustomTool4Path)
    End Sub
    ''' <summary>
    ''' This runs every time the Tools menu opens, so changes to the shared names show on the next
    ''' opening without a restart. VB's = treats Nothing as equal to "", so a name never set also
    ''' yields a disabled "(not assigned)" item.
    ''' </summary>
    Private Sub MenuItem7_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Popup
        Dim NotAssigned As String
        NotAssigned = "(not assigned)"
        If CustomTool1Name = "" Then
            MenuItem29.Text = NotAssigned
            MenuItem29.Enabled = False
        Else
            MenuItem29.Text = CustomTool1Name
            MenuItem29.Enabled = True
        End If
        If CustomTool2Name = "" Then
            MenuItem30.Text = NotAssigned
            MenuItem30.Enabled = False
        Else
            MenuItem30.Text = CustomTool2Name
            MenuItem30.Enabled = True
        End If
        If CustomTool3Name = "" Then
            MenuItem31.Text = NotAssigned
            MenuItem31.Enabled = False
        Else
            MenuItem31.Text = CustomTool3Name
            MenuItem31.Enabled = True
        End If
        If CustomTool4Name = "" Then
            MenuItem32.Text = NotAssigned
            MenuItem32.Enabled = False
        Else
            MenuItem32.Text = CustomTool4Name
            MenuItem32.Enabled = True
        End If
    End Sub
#End Region

End Class
