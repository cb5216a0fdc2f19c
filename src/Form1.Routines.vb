' Keeps a set of check boxes and radio buttons in step with per-component debug-logging values
' stored in the Windows registry, and opens the resulting log files in a viewer. Form1_Load reads
' the install, temp and settings locations into shared fields and derives the log folders from
' them. Each box's VisibleChanged handler then loads its state through GetDebugState, and its
' Click handler writes the new state through SetDebugState. The radio buttons change the shared
' DefaultDebugLevel and rewrite only the boxes already checked. One master box and three sub-boxes
' pack a bitmask into a single level value. Keys are opened with CreateSubKey for reads as well as
' writes, so reading can create an empty key.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Returns one shared form, building a new one when none is cached or the cached one has been
	''' disposed, so a closed form is replaced on the next read.
	''' </summary>
	Public Shared Property DefInstance() As Form1
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag is raised only for the duration of the constructor call and lowered
				' right after it.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form1()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form1)
			' Replaces the cached form; assigning Nothing makes the next Get construct a fresh
			' one.
			m_vb6FormDefInstance = Value
		End Set
	End Property

#Region "DebugControlCenter Routines"
	
	'''''''''''''''''''''''''''''''''''
	' Subroutine ShellExecute()
	'
	' Launches any command line
	' Requires:     Microsoft.VisualBasic.Interaction
	'
	' If errors occur, this procedure will tell the user about it.
	'
	Private Sub ShellExecute(ByVal Command As String)
		Try
			' Shell starts the command line without waiting for it; any exception, such as a
			' missing executable, is caught below and shown with its message and full ToString
			' text instead of propagating.
			Shell(Command, AppWinStyle.NormalFocus)
		Catch ProgError As Exception
			MsgBox("Error executing """ & Command & """: " & ProgError.Message & vbCrLf & "(" & ProgError.ToString & ")", MsgBoxStyle.Critical, "Error")
		End Try
	End Sub
	
	''' <summary>
	''' Writes one debug value for a check box. A DebugLevel of -1 means derive it from the box:
	''' checked gives DefaultDebugLevel, unchecked gives 0. Any other value is written as given, and
	''' the box is not consulted. ValueType 1 stores the level as a string, anything else as an
	''' integer. BaseKey HKCU selects the current-user hive; every other string falls back to the
	''' local-machine hive.
	''' </summary>
	Private Sub SetDebugState(ByVal ChkBox As Object, ByVal DebugKey As String, ByVal DebugValue As String, Optional ByVal DebugLevel As Integer = - 1, Optional ByVal MaxLevel As Integer = 3, Optional ByVal ValueType As Integer = 2, Optional ByVal BaseKey As String = "HKLM")
		Dim DebugKeyPtr As RegistryKey
		
		' Any failure, such as lacking write access to the machine hive, skips to the next
		' statement and leaves DebugKeyPtr Nothing, so nothing is written and the Close call at
		' the end is passed over as well.
		On Error Resume Next
		' Get Debug key ...
		If BaseKey = "HKCU" Then
			DebugKeyPtr = Registry.CurrentUser.CreateSubKey(DebugKey)
		Else
			DebugKeyPtr = Registry.LocalMachine.CreateSubKey(DebugKey)
		End If
		
		If Not DebugKeyPtr Is Nothing Then
			If DebugLevel = - 1 Then
				If ChkBox.Checked Then DebugLevel = DefaultDebugLevel Else DebugLevel = 0
			End If
			' Only an upper clamp is applied; there is no lower bound.
			If DebugLevel > MaxLevel Then DebugLevel = MaxLevel
			
			' Example: CheckBox29 passes MaxLevel 2 and ValueType 1, so that box, checked with
			' DefaultDebugLevel 3, stores the string "2".
			If ValueType = 1 Then
				DebugKeyPtr.SetValue(DebugValue, DebugLevel.ToString())
			Else
				DebugKeyPtr.SetValue(DebugValue, DebugLevel)
			End If
		End If
		DebugKeyPtr.Close()
	End Sub
	
	''' <summary>
	''' Loads a box's state: it is checked when the stored value exceeds MaxUncheckedLevel (0 by
	''' default), so a missing value or 0 leaves it unchecked. Then a box with a non-empty Tag gets
	''' a tooltip made of the matching log folder, the tag and ".log".
	''' </summary>
	Private Sub GetDebugState(ByVal ChkBox As Object, ByVal DebugKey As String, ByVal DebugValue As String, Optional ByVal MaxUncheckedLevel As Integer = 0, Optional ByVal BaseKey As String = "HKLM")
		Dim DebugKeyPtr As RegistryKey
		
		On Error Resume Next
		' Get Debug key ...
		If BaseKey = "HKCU" Then
			DebugKeyPtr = Registry.CurrentUser.CreateSubKey(DebugKey)
		Else
			DebugKeyPtr = Registry.LocalMachine.CreateSubKey(DebugKey)
		End If
		' GetValue returns Object, and with Option Strict Off this comparison is late-bound: a
		' missing value (Nothing) counts as 0, and a string value such as "2" is compared as a
		' number.
		If DebugKeyPtr IsNot Nothing AndAlso DebugKeyPtr.GetValue(DebugValue) > MaxUncheckedLevel Then
			ChkBox.CheckState = CheckState.Checked
		Else
			ChkBox.CheckState = CheckState.Unchecked
		End If
		DebugKeyPtr.Close()
		If ChkBox.Tag <> "" Then
			' The match is on the exact concatenation of BaseKey and DebugKey; a pair matching
			' none of the cases leaves the tooltip unchanged.
			Select Case BaseKey & DebugKey
				Case "HKLMSoftware\\NetWare\\NAL\\1.0\\Debug"
					ToolTip1.SetToolTip(ChkBox, NALDebugPath & ChkBox.Tag & ".log (Right-Click to Open...)")
				Case "HKLMSoftware\\Novell\\ZENworks"
					ToolTip1.SetToolTip(ChkBox, ZiswinDebugPath & ChkBox.Tag & ".log (Right-Click to Open...)")
				Case "HKLMSoftware\\Novell\\ZENworks\\Debug"
					ToolTip1.SetToolTip(ChkBox, AgentDebugPath & ChkBox.Tag & ".log (Right-Click to Open...)")
				Case "HKCUSoftware\\Novell\\ZENworks"
					ToolTip1.SetToolTip(ChkBox, InstDebugPath & ChkBox.Tag & ".log (Right-Click to Open...)")
			End Select
		End If
	End Sub
	
	''' <summary>
	''' Reads one integer from the local-machine hive. The result starts at 0 and is assigned only
	''' when the key opens. A missing key, a missing value (Nothing converts to 0) or a value that
	''' fails to convert therefore all yield 0.
	''' </summary>
	Private Function DebugKeyData(ByVal DebugKey As String, ByVal DebugValue As String) As Integer
		Dim DebugKeyPtr As RegistryKey
		
		On Error Resume Next
		' Get Debug key ...
		DebugKeyPtr = Registry.LocalMachine.CreateSubKey(DebugKey)
		
		If Not DebugKeyPtr Is Nothing Then
			DebugKeyData = DebugKeyPtr.GetValue(DebugValue)
		End If
		DebugKeyPtr.Close()
	End Function
	
	''' <summary>
	''' Stores the chosen level as the new default, then rewrites the value for each box that is
	''' currently checked; unchecked boxes keep their stored 0. Because a level other than -1 is
	''' passed, SetDebugState uses it directly, still clamped to each call's MaxLevel.
	''' </summary>
	Private Sub SetAgentDebuglevels(ByVal NewDebugLevel As Integer)
		DefaultDebugLevel = NewDebugLevel
		If CheckBox1.Checked Then SetDebugState(CheckBox1, AgentDebugKey, "InvPol", NewDebugLevel)
		If CheckBox2.Checked Then SetDebugState(CheckBox2, AgentDebugKey, "RMPol", NewDebugLevel)
		If CheckBox3.Checked Then SetDebugState(CheckBox3, AgentDebugKey, "WM", NewDebugLevel)
		If CheckBox4.Checked Then SetDebugState(CheckBox4, AgentDebugKey, "NWGINA", NewDebugLevel)
		If CheckBox5.Checked Then SetDebugState(CheckBox5, AgentDebugKey, "WMGrpPol", NewDebugLevel)
		If CheckBox6.Checked Then SetDebugState(CheckBox6, AgentDebugKey, "EnableDebug", NewDebugLevel)
		If CheckBox7.Checked Then SetDebugState(CheckBox7, AgentDebugKey, "WMGrpPolWks", NewDebugLevel)
		If CheckBox8.Checked Then SetDebugState(CheckBox8, AgentDebugKey, "WMGrpPolUser", NewDebugLevel)
		If CheckBox9.Checked Then SetDebugState(CheckBox9, AgentDebugKey, "WMPM", NewDebugLevel)
		If CheckBox10.Checked Then SetDebugState(CheckBox10, AgentDebugKey, "WMiPrint", NewDebugLevel)
		If CheckBox11.Checked Then SetDebugState(CheckBox11, AgentDebugKey, "WMPrtNT", NewDebugLevel)
		If CheckBox12.Checked Then SetDebugState(CheckBox12, AgentDebugKey, "WMPolHlp", NewDebugLevel)
		If CheckBox18.Checked Then SetDebugState(CheckBox18, AgentDebugKey, "ZenPolStatus", NewDebugLevel)
		If CheckBox21.Checked Then SetDebugState(CheckBox21, AgentDebugKey, "WmZenCfg", NewDebugLevel)
		If CheckBox22.Checked Then SetDebugState(CheckBox22, AgentDebugKey, "WMRUNDLL", NewDebugLevel)
		If CheckBox23.Checked Then SetDebugState(CheckBox23, AgentDebugKey, "ZenPol", NewDebugLevel)
		' Same limits as this box's own click handler: at most 2, stored as a string.
		If CheckBox29.Checked Then SetDebugState(CheckBox29, ZENworksKey, "ZISWin Log", NewDebugLevel, 2, 1)
		If CheckBox39.Checked Then SetDebugState(CheckBox39, AgentDebugKey, "ZENWSREG", NewDebugLevel)
	End Sub
	
	''' <summary>
	''' Builds the bitmask level from the master box CheckBox24 and its three sub-boxes, worth 4, 2
	''' and 1, and writes it with an upper limit of 15.
	''' </summary>
	Private Sub SetNalDebugLevel()
		Dim NewDebugLevel As Integer
		
		' A checked Boolean converts to -1 here, so the master box's -1 turns the negative sum
		' positive, and an unchecked master gives 0. Example: boxes 24, 30 and 32 checked give -1
		' * (-4 + 0 + -1) = 5.
		NewDebugLevel = CheckBox24.Checked * (CheckBox30.Checked * 4 + CheckBox31.Checked * 2 + CheckBox32.Checked * 1)
		' All three sub-boxes (7) become 15, which CheckNalDebugLevel still reads back as all
		' three checked, since 15 is at least 6 and odd.
		If NewDebugLevel = 7 Then NewDebugLevel = 15
		SetDebugState(CheckBox24, NALDebugKey, "Level", NewDebugLevel, 15)
	End Sub
	
	''' <summary>
	''' Sets the three sub-boxes from the stored level, the reverse of SetNalDebugLevel. It leaves
	''' the master box alone; that box's state comes from its VisibleChanged handler.
	''' </summary>
	Private Sub CheckNalDebugLevel()
		Dim NewDebugLevel As Integer
		
		On Error Resume Next
		NewDebugLevel = DebugKeyData(NALDebugKey, "Level")
		' A stored 0, or no value at all, shows all three sub-boxes checked, so turning the master
		' box back on writes the full level.
		If NewDebugLevel = 0 Then NewDebugLevel = 7
		' First sub-box: 4 or more. Second: 2, 3, or 6 and above. Third: any odd value. Example: 5
		' checks the first and third, 6 the first and second.
		If NewDebugLevel >= 4 Then CheckBox30.CheckState = CheckState.Checked Else CheckBox30.CheckState = CheckState.Unchecked
		If NewDebugLevel = 2 Or NewDebugLevel = 3 Or NewDebugLevel >= 6 Then CheckBox31.CheckState = CheckState.Checked Else CheckBox31.CheckState = CheckState.Unchecked
		If NewDebugLevel Mod 2 = 1 Then CheckBox32.CheckState = CheckState.Checked Else CheckBox32.CheckState = CheckState.Unchecked
	End Sub
	
	''' <summary>
	''' Picks a log folder from the box's Tag (the agent folder unless the tag is one of the listed
	''' names), lets the user choose files there, and opens each one in LogViewer.
	''' </summary>
	Public Sub ViewLogFile(ByVal CheckBox As Object)
		Dim LogPath As String
		Dim Filename As String
		Dim Filenames() As String
		Dim ex As System.IO.FileNotFoundException
		
		LogPath = AgentDebugPath
		Filename = CheckBox.Tag
		Select Case Filename
			Case "ZFDNAL", "ZAPPMSI"
				LogPath = NALDebugPath
			Case "ZISWIN"
				LogPath = ZiswinDebugPath
			Case "ZENWORKS_DESKTOP_MANAGEMENT_INSTALLLOG"
				LogPath = InstDebugPath
		End Select
		
		OpenFileDialog1.InitialDirectory = LogPath
		OpenFileDialog1.FileName = ""
		' The first filter follows the tag: a tag of ABC matches ABC*.log, ABC*.txt, ABC*.hst and
		' ABC*.csv. The second covers those extensions for any name, and the third all files.
		OpenFileDialog1.Filter = (Filename & " Log Files (" & Filename & "*.log)|" & Filename & "*.log;" & Filename & "*.txt;" & Filename & "*.hst;" & Filename & "*.csv|All Log Files (*.log;*.txt;*.csv;*.hst)|*.log;*.txt;*.csv;*.hst|All Files (*.*)| *.*")
		If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			Filenames = OpenFileDialog1.FileNames()
			' Filename is reused here and now holds each selected full path rather than the tag.
			For Each Filename In Filenames
				Try
					' Only FileNotFoundException is caught, since ex is declared with that type;
					' other exceptions leave the method.
					Shell(LogViewer & " """ & Filename & """", AppWinStyle.NormalFocus)
				Catch ex
					MsgBox("""" & LogViewer & """ could not be found, will try Notepad.exe instead.", MsgBoxStyle.OKOnly, "Error")
					' The fallback overwrites the shared LogViewer field, so later files and later
					' calls go straight to DefaultViewer. This retry goes through ShellExecute,
					' which reports its own failures.
					LogViewer = DefaultViewer
					ShellExecute(LogViewer & " """ & Filename & """")
				End Try
			Next Filename
		End If
	End Sub
	
	''' <summary>
	''' Reads the install, temp, documents and program-files locations and any override settings,
	''' then derives the log folders that GetDebugState and ViewLogFile use.
	''' </summary>
	Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim RegPtr As RegistryKey
		Dim SettingValue As String
		
		' With errors resumed, a key that cannot be opened or an absent value just leaves the
		' target field empty or unchanged.
		On Error Resume Next
		RegPtr = Registry.LocalMachine.CreateSubKey(ZENworksKey)
		ZenInstallPath = RegPtr.GetValue("InstallPath")
		' An empty install path shows a message and asks the form to close. Close does not end
		' this procedure, so the lines below still run.
		If ZenInstallPath = "" Then
			MsgBox("Cannot find ZENworks Agent. Aborting...", MsgBoxStyle.OKOnly, "Error")
			Me.Close()
		End If
		RegPtr.Close()
		' Get Tempfile path ...
		RegPtr = Registry.LocalMachine.CreateSubKey("SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Environment")
		TempPath = RegPtr.GetValue("TEMP")
		RegPtr.Close()
		RegPtr = Registry.CurrentUser.CreateSubKey("Software\\Microsoft\\Windows\\CurrentVersion\\Explorer\\User Shell Folders")
		PersonalPath = RegPtr.GetValue("Personal")
		RegPtr.Close()
		
		RegPtr = Registry.LocalMachine.CreateSubKey("Software\\Microsoft\\Windows\\CurrentVersion")
		ProgramsPath = RegPtr.GetValue("ProgramFilesDir")
		RegPtr.Close()
		
		' Now let us check if this machine has a ZENDebug Control Center subkey,
		' containing 'CustomToolxPath' and 'CustomToolxName' values ...
		RegPtr = Registry.LocalMachine.CreateSubKey(SettingsKey)
		' Each setting overrides its field only when non-empty, so absent values keep whatever the
		' field already held.
		SettingValue = RegPtr.GetValue("LogViewer")
		If SettingValue <> "" Then LogViewer = SettingValue
		SettingValue = RegPtr.GetValue("ZENCleanup")
		If SettingValue <> "" Then ZENCleanup = SettingValue
		SettingValue = RegPtr.GetValue("CustomTool1Path")
		If SettingValue <> "" Then CustomTool1Path = SettingValue
		SettingValue = RegPtr.GetValue("CustomTool1Name")
		If SettingValue <> "" Then CustomTool1Name = SettingValue
		SettingValue = RegPtr.GetValue("CustomTool2Path")
		If SettingValue <> "" Then CustomTool2Path = SettingValue
		SettingValue = RegPtr.GetValue("CustomTool2Name")
		If SettingValue <> "" Then CustomTool2Name = SettingValue
		SettingValue = RegPtr.GetValue("CustomTool3Path")
		If SettingValue <> "" Then CustomTool3Path = SettingValue
		SettingValue = RegPtr.GetValue("CustomTool3Name")
		If SettingValue <> "" Then CustomTool3Name = SettingValue
		SettingValue = RegPtr.GetValue("CustomTool4Path")
		If SettingValue <> "" Then CustomTool4Path = SettingValue
		SettingValue = RegPtr.GetValue("CustomTool4Name")
		If SettingValue <> "" Then CustomTool4Name = SettingValue
		SettingValue = RegPtr.GetValue("NalMasterCache")
		If SettingValue <> "" Then NalMasterCache = SettingValue
		
		DefaultNALDebugPath = ZenInstallPath
		NALDebugPath = DefaultNALDebugPath
		' Joined by plain concatenation: an install path of C:\A\ gives C:\A\DebugLogs\, and a
		' separator appears only if InstallPath ends with one.
		AgentDebugPath = ZenInstallPath & "DebugLogs\"
		ZiswinDebugPath = TempPath & "\"
		InstDebugPath = "C:\Novell\"
		RegPtr.Close()
		' Runs last so the sub-boxes show the stored level before the user can click the master
		' box.
		CheckNalDebugLevel()
	End Sub
	''' <summary>
	''' Each Click handler writes with the default arguments: -1 so the level follows the box,
	''' MaxLevel 3, an integer value in the local-machine hive.
	''' </summary>
	Private Sub CheckBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.Click
		SetDebugState(sender, AgentDebugKey, "WMiPrint")
	End Sub
	
	Private Sub CheckBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.Click
		SetDebugState(sender, AgentDebugKey, "NWGINA")
	End Sub
	
	Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
		SetDebugState(sender, AgentDebugKey, "RMPol")
	End Sub
	
	Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
		SetDebugState(sender, AgentDebugKey, "InvPol")
	End Sub
	
	Private Sub CheckBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.Click
		SetDebugState(sender, AgentDebugKey, "WMGrpPol")
	End Sub
	
	Private Sub CheckBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.Click
		SetDebugState(sender, AgentDebugKey, "WMGrpPolUser")
	End Sub
	
	Private Sub CheckBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.Click
		SetDebugState(sender, AgentDebugKey, "WMGrpPolWks")
	End Sub
	
	Private Sub CheckBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.Click
		SetDebugState(sender, AgentDebugKey, "WMPM")
	End Sub
	
	Private Sub CheckBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.Click
		SetDebugState(sender, AgentDebugKey, "WMPolHlp")
	End Sub
	
	Private Sub CheckBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.Click
		SetDebugState(sender, AgentDebugKey, "WMPrtNT")
	End Sub
	
	Private Sub CheckBox22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.Click
		SetDebugState(sender, AgentDebugKey, "WMRUNDLL")
	End Sub
	
	Private Sub CheckBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.Click
		SetDebugState(sender, AgentDebugKey, "WmZenCfg")
	End Sub
	
	Private Sub CheckBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.Click
		SetDebugState(sender, AgentDebugKey, "ZenPol")
	End Sub
	
	Private Sub CheckBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.Click
		SetDebugState(sender, AgentDebugKey, "ZenPolStatus")
	End Sub
	
	Private Sub CheckBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.Click
		SetDebugState(sender, AgentDebugKey, "EnableDebug")
	End Sub
	
	''' <summary>
	''' Each VisibleChanged handler reloads its box from the registry whenever the box is shown or
	''' hidden.
	''' </summary>
	Private Sub CheckBox6_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "EnableDebug")
	End Sub
	
	Private Sub CheckBox21_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WmZenCfg")
	End Sub
	
	Private Sub CheckBox2_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "RMPol")
	End Sub
	
	Private Sub CheckBox39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox39.Click
		SetDebugState(sender, AgentDebugKey, "ZENWSREG")
	End Sub
	
	Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
		SetDebugState(sender, AgentDebugKey, "WM")
	End Sub
	
	Private Sub CheckBox1_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "InvPol")
	End Sub
	
	Private Sub CheckBox5_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WMGrpPol")
	End Sub
	
	Private Sub CheckBox8_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WMGrpPolUser")
	End Sub
	
	Private Sub CheckBox7_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WMGrpPolWks")
	End Sub
	
	Private Sub CheckBox9_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WMPM")
	End Sub
	
	Private Sub CheckBox12_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WMPolHlp")
	End Sub
	
	Private Sub CheckBox11_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WMPrtNT")
	End Sub
	
	Private Sub CheckBox10_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WMiPrint")
	End Sub
	
	Private Sub CheckBox23_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "ZenPol")
	End Sub
	
	Private Sub CheckBox18_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "ZenPolStatus")
	End Sub
	
	Private Sub CheckBox39_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox39.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "ZENWSREG")
	End Sub
	
	Private Sub CheckBox3_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WM")
	End Sub
	
	Private Sub CheckBox22_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "WMRUNDLL")
	End Sub
	
	Private Sub CheckBox4_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.VisibleChanged
		GetDebugState(sender, AgentDebugKey, "NWGINA")
	End Sub
	
	''' <summary>
	''' Capped at 2 and stored as a string, unlike the integer values the other boxes write.
	''' </summary>
	Private Sub CheckBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox29.Click
		SetDebugState(sender, ZENworksKey, "ZISWin Log", - 1, 2, 1)
	End Sub
	
	Private Sub CheckBox29_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox29.VisibleChanged
		GetDebugState(sender, ZENworksKey, "ZISWin Log")
	End Sub
	
	''' <summary>
	''' The three radio buttons set levels 1, 3 and 2 respectively.
	''' </summary>
	Private Sub RadioButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.Click
		SetAgentDebuglevels(1)
	End Sub
	
	Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
		SetAgentDebuglevels(3)
	End Sub
	
	Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
		SetAgentDebuglevels(2)
	End Sub
	
	''' <summary>
	''' The master box does not write its own checked state; SetNalDebugLevel computes the whole
	''' mask, which is 0 when this box is unchecked.
	''' </summary>
	Private Sub CheckBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.Click
		SetNalDebugLevel()
	End Sub
	
	''' <summary>
	''' Checked whenever the stored mask is above 0.
	''' </summary>
	Private Sub CheckBox24_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.VisibleChanged
		GetDebugState(sender, NALDebugKey, "Level")
	End Sub
	
	''' <summary>
	''' Capped at 1, so a checked box writes 0 or 1 depending on DefaultDebugLevel, and an unchecked
	''' box writes 0.
	''' </summary>
	Private Sub CheckBox20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.Click
		SetDebugState(sender, NALDebugKey, "Browser", - 1, 1)
	End Sub
	
	Private Sub CheckBox20_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.VisibleChanged
		GetDebugState(sender, NALDebugKey, "Browser")
	End Sub
	
	Private Sub CheckBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.Click
		SetDebugState(sender, NALDebugKey, "Explorer", - 1, 1)
	End Sub
	
	Private Sub CheckBox19_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.VisibleChanged
		GetDebugState(sender, NALDebugKey, "Explorer")
	End Sub
	
	Private Sub CheckBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox26.Click
		SetDebugState(sender, NALDebugKey, "IPC", - 1, 1)
	End Sub
	
#End Region
End Class
