Imports System.Reflection

' Each test starts Form1 as the program does, against the run's own registry store, and
' clicks as a user does, so that the Handles wiring is what runs.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Four folders above the folder the test binaries run from; stubs/bin and stubs/agent are
    ''' looked up under it, and the trailing separator lets them be appended directly.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../"))
    ''' <summary>
    ''' Seeded as InstallPath by Start; its trailing slash matters because Form1 appends
    ''' "DebugLogs\" to it directly, as the first test checks.
    ''' </summary>
    Private Shared ReadOnly Agent As String = Root & "stubs/agent/"
    ''' <summary>
    ''' xUnit creates a new instance for each Fact, so each test gets its own empty log file, and
    ''' Dispose deletes it.
    ''' </summary>
    Private ReadOnly StubsLog As String = Path.GetTempFileName()
    Private Form As Form1

    Public Sub New()
        ' Prepending stubs/bin makes programs launched by Form1 resolve there first; ":" is the
        ' Unix path list separator, and since the environment is process-wide, each test prepends
        ' the folder again.
        Environment.SetEnvironmentVariable("PATH", Root & "stubs/bin:" & Environment.GetEnvironmentVariable("PATH"))
        ' Tells the launched programs which file to append their command lines to; Launched polls
        ' that file.
        Environment.SetEnvironmentVariable("STUBS_LOG", StubsLog)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test, so a form left shown by the last Start does not outlive it.
        If Form IsNot Nothing Then Form.Dispose()
        File.Delete(StubsLog)
    End Sub

    ' Clears what the program keeps, seeds InstallPath and whatever Seed stores, and shows a new Form1
    ' in place of the test's earlier one.
    Private Function Start(Optional ByVal Seed As Action = Nothing) As Form1
        ' Mono keeps a deleted key's values in memory, so the values are deleted one by one.
        For Each Key As RegistryKey In {Registry.LocalMachine.CreateSubKey(Form1.AgentDebugKey), Registry.LocalMachine.CreateSubKey(Form1.NALDebugKey),
                                        Registry.LocalMachine.CreateSubKey(Form1.ZENworksKey), Registry.LocalMachine.CreateSubKey(Form1.SettingsKey),
                                        Registry.CurrentUser.CreateSubKey(Form1.ZENworksKey)}
            ' Only the values are removed; the keys stay, and each one is closed after being
            ' emptied.
            For Each Name As String In Key.GetValueNames()
                Key.DeleteValue(Name)
            Next
            Key.Close()
        Next
        ' Written after clearing and before Seed, so a seed can still override it, and before New
        ' Form1 because loading derives the log folders from it.
        Registry.LocalMachine.CreateSubKey(Form1.ZENworksKey).SetValue("InstallPath", Agent)
        If Seed IsNot Nothing Then Seed()
        ' Disposing first means Form1.DefInstance and the registry handlers belong only to the new
        ' form.
        If Form IsNot Nothing Then Form.Dispose()
        Form = New Form1()
        Form.Show()
        Return Form
    End Function

    ' OnClick toggles a box or selects a radio button, as a mouse click does, then raises Click.
    Private Shared Sub ClickOn(ByVal Target As Control)
        ' OnClick is protected, so it is reached by reflection; the method is taken from Control,
        ' but Invoke dispatches virtually to the CheckBox or RadioButton override, which is what
        ' toggles the box before raising Click.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {EventArgs.Empty})
    End Sub

    ' Clicks each box on, then off, and checks the value it writes under Key each time.
    Private Shared Sub ClicksWrite(ByVal Boxes As Dictionary(Of CheckBox, String), ByVal Key As String, ByVal OnLevel As Integer)
        ' Each box is clicked twice, so it ends as it started and the next box is tested from the
        ' same state; this assumes boxes start unchecked.
        For Each Box As KeyValuePair(Of CheckBox, String) In Boxes
            ClickOn(Box.Key)
            Assert.Equal(OnLevel, Value(Registry.LocalMachine, Key, Box.Value))
            ClickOn(Box.Key)
            Assert.Equal(0, Value(Registry.LocalMachine, Key, Box.Value))
        Next
    End Sub

    Private Shared Function Value(ByVal Hive As RegistryKey, ByVal Key As String, ByVal Name As String) As Object
        ' OpenSubKey opens read-only and returns Nothing for a missing key, so callers only ask
        ' for keys that Start created; GetValue returns Nothing for a missing value, which the
        ' Assert.Null checks rely on.
        Using KeyPtr As RegistryKey = Hive.OpenSubKey(Key)
            Return KeyPtr.GetValue(Name)
        End Using
    End Function

    ' Waits for a stand-in to add Line to the stand-ins' log, as the programs run on their own.
    Private Function Launched(ByVal Line As String) As Boolean
        ' Polls up to 100 times at 100 ms, about ten seconds, then returns False so the assertion
        ' fails instead of hanging.
        For i As Integer = 1 To 100
            ' Requiring the newline means a match must end a line, so "zwsreg.exe /?" also matches
            ' the end of the line that starts with "CMD /K ".
            If File.ReadAllText(StubsLog).Contains(Line & vbLf) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub LoadSetsTheLogFoldersFromInstallPath()
        Dim f As Form1 = Start()
        Assert.Equal(Agent & "DebugLogs\", f.AgentDebugPath)
        Assert.Equal(Agent, f.NALDebugPath)
    End Sub

    <Fact>
    Public Sub AboutShowsTheRunningWindowsTitleAndTheVersion()
        Dim f As Form1 = Start()
        f.Text = "Main window"
        Assert.Same(f, Form1.DefInstance)
        Using ab As New About()
            Assert.Equal("Main window" & vbCrLf & "Version 1.0.0.0", ab.Label1.Text)
        End Using
    End Sub
    <Fact>
    Public Sub WorkstationManagerBoxesWriteTheirValuesAndShowStoredOnes()
        ' WMPM is seeded to 2 before loading, and the test expects CheckBox9 to show it as
        ' checked.
        Dim f As Form1 = Start(Sub() Registry.LocalMachine.CreateSubKey(Form1.AgentDebugKey).SetValue("WMPM", 2))
        f.TabControl1.SelectedTab = f.TabPage2
        Assert.True(f.CheckBox9.Checked)
        Dim Boxes As New Dictionary(Of CheckBox, String) From {
            {f.CheckBox1, "InvPol"}, {f.CheckBox2, "RMPol"}, {f.CheckBox3, "WM"}, {f.CheckBox5, "WMGrpPol"},
            {f.CheckBox6, "EnableDebug"}, {f.CheckBox7, "WMGrpPolWks"}, {f.CheckBox8, "WMGrpPolUser"},
            {f.CheckBox10, "WMiPrint"}, {f.CheckBox11, "WMPrtNT"}, {f.CheckBox12, "WMPolHlp"},
            {f.CheckBox18, "ZenPolStatus"}, {f.CheckBox21, "WmZenCfg"}, {f.CheckBox22, "WMRUNDLL"},
            {f.CheckBox23, "ZenPol"}, {f.CheckBox39, "ZENWSREG"}}
        ' Each of these boxes writes the integer 3 into the agent debug key when checked and 0
        ' when cleared.
        ClicksWrite(Boxes, Form1.AgentDebugKey, 3)
        ' A key that cannot be opened, here a file in the key's place, shows the boxes unchecked.
        Dim KeyFolder As String = Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH") & "/LocalMachine/software/novell/zenworks/debug"
        f = Start(Sub()
                      Directory.Delete(KeyFolder, True)
                      File.WriteAllText(KeyFolder, "")
                  End Sub)
        Try
            f.TabControl1.SelectedTab = f.TabPage2
            Assert.False(f.CheckBox9.Checked)
        Finally
            ' The file is removed even if the assertion fails, so the next Start can recreate the
            ' key as a folder.
            File.Delete(KeyFolder)
        End Try
    End Sub

    <Fact>
    Public Sub LogHandlingRewritesTheCheckedAgentValues()
        Dim f As Form1 = Start()
        f.TabControl1.SelectedTab = f.TabPage2
        ' WM is checked before the level is chosen; choosing RadioButton6 rewrites WM as 1 and
        ' writes "ZISWin Log" as the string "1". InvPol, never checked, stays absent.
        ClickOn(f.CheckBox3)
        ClickOn(f.CheckBox29)
        ClickOn(f.RadioButton6)
        Assert.Equal(1, Value(Registry.LocalMachine, Form1.AgentDebugKey, "WM"))
        Assert.Equal("1", Value(Registry.LocalMachine, Form1.ZENworksKey, "ZISWin Log"))
        Assert.Null(Value(Registry.LocalMachine, Form1.AgentDebugKey, "InvPol"))
        ' A box checked afterwards takes the level that was chosen.
        ClickOn(f.CheckBox1)
        Assert.Equal(1, Value(Registry.LocalMachine, Form1.AgentDebugKey, "InvPol"))
        ' Trace: RadioButton4 rewrites the still-checked WM as 2; RadioButton5 then rewrites both
        ' checked values as 3, with "ZISWin Log" becoming "2".
        ClickOn(f.RadioButton4)
        Assert.Equal(2, Value(Registry.LocalMachine, Form1.AgentDebugKey, "WM"))
        ClickOn(f.RadioButton5)
        Assert.Equal(3, Value(Registry.LocalMachine, Form1.AgentDebugKey, "InvPol"))
        Assert.Equal("2", Value(Registry.LocalMachine, Form1.ZENworksKey, "ZISWin Log"))
    End Sub

    <Fact>
    Public Sub ApplicationLauncherLevelFollowsEnableAndTheMessageLevels()
        Dim f As Form1 = Start()
        ClickOn(f.CheckBox24)
        ' Trace: enabling CheckBox24 gives Level 15, clicking CheckBox31 gives 5, and clearing
        ' CheckBox24 gives 0. On load, a Level of 6 shows CheckBox24, CheckBox30 and CheckBox31
        ' checked and CheckBox32 clear.
        Assert.Equal(15, Value(Registry.LocalMachine, Form1.NALDebugKey, "Level"))
        ClickOn(f.CheckBox31)
        Assert.Equal(5, Value(Registry.LocalMachine, Form1.NALDebugKey, "Level"))
        ClickOn(f.CheckBox24)
        Assert.Equal(0, Value(Registry.LocalMachine, Form1.NALDebugKey, "Level"))
        f = Start(Sub() Registry.LocalMachine.CreateSubKey(Form1.NALDebugKey).SetValue("Level", 6))
        Assert.True(f.CheckBox24.Checked)
        Assert.Equal({True, True, False}, {f.CheckBox30.Checked, f.CheckBox31.Checked, f.CheckBox32.Checked})
    End Sub

    <Fact>
    Public Sub ApplicationLauncherComponentsWriteOnOrOff()
        Dim f As Form1 = Start()
        Dim Boxes As New Dictionary(Of CheckBox, String) From {
            {f.CheckBox13, "Workstation"}, {f.CheckBox14, "Reporting"}, {f.CheckBox15, "MUP"},
            {f.CheckBox16, "Start"}, {f.CheckBox17, "Service"}, {f.CheckBox19, "Explorer"},
            {f.CheckBox20, "Browser"}, {f.CheckBox25, "Library"}, {f.CheckBox26, "IPC"}, {f.CheckBox27, "MSI"}}
        ' Components write 1 when checked, not the agent level of 3.
        ClicksWrite(Boxes, Form1.NALDebugKey, 1)
    End Sub

    <Fact>
    Public Sub MiscellaneousBoxesWriteTheirValues()
        ' This value lives under CurrentUser, not LocalMachine, and Check1 writes 0 or 1 there.
        Dim f As Form1 = Start(Sub() Registry.CurrentUser.CreateSubKey(Form1.ZENworksKey).SetValue("ZWInstal.dll Log", 1))
        f.TabControl1.SelectedTab = f.TabPage4
        Assert.True(f.Check1.Checked)
        ClickOn(f.CheckBox29)
        Assert.Equal("2", Value(Registry.LocalMachine, Form1.ZENworksKey, "ZISWin Log"))
        ClickOn(f.Check1)
        Assert.Equal(0, Value(Registry.CurrentUser, Form1.ZENworksKey, "ZWInstal.dll Log"))
        ClickOn(f.Check1)
        Assert.Equal(1, Value(Registry.CurrentUser, Form1.ZENworksKey, "ZWInstal.dll Log"))
        Dim Boxes As New Dictionary(Of CheckBox, String) From {
            {f.CheckBox4, "NWGINA"}, {f.CheckBox33, "ReprtPol"}, {f.CheckBox34, "MigrtPol"}, {f.CheckBox35, "CopyPol"}}
        ClicksWrite(Boxes, Form1.AgentDebugKey, 3)
        ' Clicking these four boxes leaves them checked.
        For Each Greyed As CheckBox In {f.CheckBox28, f.CheckBox36, f.CheckBox37, f.CheckBox38}
            ClickOn(Greyed)
            Assert.True(Greyed.Checked)
        Next
    End Sub

    <Fact>
    Public Sub OptionsStoresTheSettingsAndTheToolsMenuShowsThem()
        Dim f As Form1 = Start()
        ' Created after Start, so its fields hold the values that this Form1 loaded; it is never
        ' shown, which is why the OK handler closes the form itself.
        Dim op As New Options()
        op.LogViewerText.Text = "Notepad.exe"
        op.NalMasterCacheText.Text = "/tmp/nalcache"
        op.CustomTool1NameText.Text = "Trace"
        op.CustomTool1PathText.Text = "Ziswin.exe"
        ' An empty name is stored as an empty string, and the Tools menu then shows the item as
        ' "(not assigned)" and disabled.
        op.CustomTool2NameText.Text = ""
        ClickOn(op.Button1)
        Assert.Equal("Trace", Value(Registry.LocalMachine, Form1.SettingsKey, "CustomTool1Name"))
        Assert.Equal("/tmp/nalcache", Value(Registry.LocalMachine, Form1.SettingsKey, "NalMasterCache"))
        Assert.Equal("/tmp/nalcache", Form1.NalMasterCache)
        ' Raising Popup the way opening the menu does makes Form1 refresh the custom tool items
        ' from the stored names.
        GetType(MenuItem).GetMethod("OnPopup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.MenuItem7, New Object() {EventArgs.Empty})
        Assert.Equal("Trace", f.MenuItem29.Text)
        Assert.True(f.MenuItem29.Enabled)
        Assert.Equal("(not assigned)", f.MenuItem30.Text)
        Assert.False(f.MenuItem30.Enabled)
    End Sub

    <Fact>
    Public Sub ExportWritesTheCheckedGroupsAsARegFile()
        Start(Sub()
                  Registry.LocalMachine.CreateSubKey(Form1.AgentDebugKey).SetValue("WM", 3)
                  Registry.LocalMachine.CreateSubKey(Form1.NALDebugKey).SetValue("Level", 15)
                  Registry.LocalMachine.CreateSubKey(Form1.ZENworksKey).SetValue("ZISWin Log", "2")
                  Registry.CurrentUser.CreateSubKey(Form1.ZENworksKey).SetValue("ZWInstal.dll Log", 1)
              End Sub)
        Dim exp As New Export()
        ' Clearing CheckBox2 drops the Level value seeded under the launcher key, so the expected
        ' text has no section for it.
        exp.CheckBox2.Checked = False
        Dim RegFile As String = Path.GetTempFileName()
        exp.WriteRegFile(RegFile)
        ' A header line, a blank line between sections, DWORDs as eight hex digits, string values
        ' quoted, and every line ending in CRLF.
        Assert.Equal("Windows Registry Editor Version 5.00" & vbCrLf & vbCrLf &
                     "[HKEY_LOCAL_MACHINE\Software\Novell\ZENworks\Debug]" & vbCrLf & """WM""=dword:00000003" & vbCrLf & vbCrLf &
                     "[HKEY_LOCAL_MACHINE\Software\Novell\ZENworks]" & vbCrLf & """ZISWin Log""=""2""" & vbCrLf & vbCrLf &
                     "[HKEY_CURRENT_USER\Software\Novell\ZENworks]" & vbCrLf & """ZWInstal.dll Log""=dword:00000001" & vbCrLf,
                     File.ReadAllText(RegFile))
        File.Delete(RegFile)
    End Sub

    <Fact>
    Public Sub NalDiagRunsTheAgentsProgram()
        Dim f As Form1 = Start()
        f.MenuItem15.PerformClick()
        ' The expected line is "Naldiag.exe" followed by a space, with nothing after it.
        Assert.True(Launched("Naldiag.exe "))
    End Sub

    <Fact>
    Public Sub ZwsRegAndIpConfigRunCmd()
        Dim f As Form1 = Start()
        f.MenuItem18.PerformClick()
        ' The agent folder comes from InstallPath, so the command carries the full Agent path.
        Assert.True(Launched("CMD /K " & Agent & "zwsreg.exe /?"))
        Assert.True(Launched("zwsreg.exe /?"))
        f.MenuItem23.PerformClick()
        Assert.True(Launched("CMD /K @ipconfig /all"))
    End Sub

    <Fact>
    Public Sub CustomToolRunsItsPath()
        Dim f As Form1 = Start(Sub()
                                   ' Tool 4 is seeded before load, so its menu item runs the
                                   ' stored path together with its argument.
                                   Registry.LocalMachine.CreateSubKey(Form1.SettingsKey).SetValue("CustomTool4Name", "History")
                                   Registry.LocalMachine.CreateSubKey(Form1.SettingsKey).SetValue("CustomTool4Path", "Ziswin.exe /history")
                               End Sub)
        f.MenuItem32.PerformClick()
        Assert.True(Launched("Ziswin.exe /history"))
    End Sub
End Class
