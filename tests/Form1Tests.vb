Imports System.Reflection

' Each test starts Form1 as the program does, against the run's own registry store, and
' clicks as a user does: the box toggles, then its Click event runs the Handles wiring.
Public Class Form1Tests
    Implements IDisposable

    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../"))
    Private Shared ReadOnly Agent As String = Root & "stubs/agent/"
    Private ReadOnly StubsLog As String = Path.GetTempFileName()
    Private Form As Form1

    Public Sub New()
        Environment.SetEnvironmentVariable("PATH", Root & "stubs/bin:" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("STUBS_LOG", StubsLog)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
        File.Delete(StubsLog)
    End Sub

    ' Clears what the program keeps, seeds InstallPath and whatever Seed stores, and shows Form1.
    Private Function Start(Optional ByVal Seed As Action = Nothing) As Form1
        Registry.LocalMachine.DeleteSubKeyTree("Software", False)
        Registry.CurrentUser.DeleteSubKeyTree("Software", False)
        Registry.LocalMachine.CreateSubKey(Form1.ZENworksKey).SetValue("InstallPath", Agent)
        If Seed IsNot Nothing Then Seed()
        Form = New Form1()
        Form.Show()
        Return Form
    End Function

    Private Shared Sub ClickOn(ByVal Target As Control)
        If TypeOf Target Is CheckBox Then
            DirectCast(Target, CheckBox).Checked = Not DirectCast(Target, CheckBox).Checked
        ElseIf TypeOf Target Is RadioButton Then
            DirectCast(Target, RadioButton).Checked = True
        End If
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function Value(ByVal Hive As RegistryKey, ByVal Key As String, ByVal Name As String) As Object
        Using KeyPtr As RegistryKey = Hive.OpenSubKey(Key)
            Return KeyPtr.GetValue(Name)
        End Using
    End Function

    ' Waits for a stand-in to add Line to the stand-ins' log, as the programs run on their own.
    Private Function Launched(ByVal Line As String) As Boolean
        For i As Integer = 1 To 100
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
        Assert.Same(f, Form1.DefInstance)
    End Sub
End Class
