Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to whatever control the field holds. Assigning
    ''' another control moves those handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Public WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Public fields let code in other classes read and set these check boxes directly, but since
    ''' Form1 is Friend, that reach still stops at the assembly boundary.
    ''' </summary>
    Public WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' RadioButton4, RadioButton5 and RadioButton6 clear each other automatically only while they
    ''' share one parent container and keep AutoCheck on.
    ''' </summary>
    Public WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Public WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TabPage4 is Friend, unlike the Public check boxes, so other assemblies can't reach it even
    ''' through a Public member's parent.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox38 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox40 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' MainMenu, MenuItem and ContextMenu are the older menu classes and don't mix with MenuStrip
    ''' or ToolStripMenuItem. Their Click handlers take a MenuItem sender.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' A MainMenu appears on the form only once it is assigned to the form's Menu property. Its
    ''' items hang from its MenuItems collection, not from these fields.
    ''' </summary>
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ContextMenu opens only when it is assigned to a control's ContextMenu property or shown
    ''' with Show at a given point. Declaring it here attaches it to nothing.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' One ToolTip component serves every control. Each control's tip text is stored on this
    ''' component, not on the control.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' A FolderBrowserDialog only returns a path once ShowDialog reports OK. Otherwise SelectedPath
    ''' may still hold the previous or initial value.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' OpenFileDialog1 is Public, unlike FolderBrowserDialog1, so other classes can set its Filter
    ''' or read FileName. FileName is meaningful only after ShowDialog returns OK.
    ''' </summary>
    Public WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Public WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Stays Nothing until something assigns it, so any disposal through it must allow for that.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Shared, so every Form1 sees one default instance. For example, the first Form1 created
    ''' becomes the default, and a second one made while the first is open leaves it in place. After
    ''' the first is disposed, the next New takes over.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form1
    ''' <summary>
    ''' Shared like the default instance, so one flag serves every Form1, and it starts as False.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        ' VB requires the base constructor call to be the first statement. So Form's own setup
        ' finishes before the default-instance check and InitializeComponent run.
        MyBase.New()
        ' The form that the program starts is the default instance, and so is the one that
        ' DefInstance makes once it is closed.
        If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then m_vb6FormDefInstance = Me
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Tabs are displayed in the order of TabControl1's TabPages collection, not the order these
    ''' fields are declared. This is why TabPage4 sits apart from TabPage2 and TabPage3 here.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Checked is True for both the Checked and Indeterminate states. Code that must tell them
    ''' apart on a three-state box has to read CheckState instead.
    ''' </summary>
    Public WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A menu item's position comes from its parent's MenuItems collection, and its Index property
    ''' reports that position. Numbering these fields from 11 to 28 implies no order.
    ''' </summary>
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
#End Region

End Class
