' Declares the main window's controls and its shared public state: menus, an edit context menu,
' several timers, groups of text boxes, two list views with column headers, picture boxes, check
' boxes and a rich text box. Application text values and settings strings are public fields,
' readable and writable by any code that holds the form. Construction runs the field initializers
' first and then InitializeComponent. Disposal releases the components container before handing
' off to the base form. The control-array fields start as Nothing and must be allocated before any
' code indexes them.
Imports System
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so any Handles clause on it is bound to whatever
    ''' instance is currently assigned. Reassigning a field detaches the handlers from the old
    ''' control and attaches them to the new one. Friend access lets other code in the same assembly
    ''' reach these controls directly.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyAppsWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsersGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMyAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can touch controls
    ''' without marshaling. A long handler blocks the window while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Form4HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPHBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPLBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPWBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPTBox1 As System.Windows.Forms.TextBox
    Friend WithEvents HeightBox0 As System.Windows.Forms.TextBox
    Friend WithEvents WidthBox0 As System.Windows.Forms.TextBox
    Friend WithEvents HeightBox1 As System.Windows.Forms.TextBox
    Friend WithEvents WidthBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This is a second, independent Timer; its Tick handlers run separately from Timer1's.
    ''' </summary>
    Friend WithEvents TimerO As System.Windows.Forms.Timer
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite its menu-like name, this field is a Timer and not a menu item, so it raises Tick
    ''' events rather than Click events.
    ''' </summary>
    Friend WithEvents MenuItems1 As System.Windows.Forms.Timer
    Friend WithEvents Form6HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form6Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form6WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form6TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form6LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxT As System.Windows.Forms.PictureBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ToolButton1 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ToolButton2 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ListViewM1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewP1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' RollTimer1 and RollTimer2 are separate timers, each with its own Interval and Enabled state.
    ''' </summary>
    Friend WithEvents RollTimer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RollTimer2 As System.Windows.Forms.Timer
    Friend WithEvents CounterBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A RichTextBox keeps formatted text. Reading Text returns only the plain characters; the
    ''' formatting lives in its Rtf property.
    ''' </summary>
    Friend WithEvents MsgBoxR1 As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Field initializers run after the base Form constructor and before the body of New. These
    ''' values are therefore already set when InitializeComponent runs.
    ''' </summary>
    Public CompanyFolder As String = "BelteZo"
    Public AppFolder As String = "MsgRoll"
    Public AppTitle As String = "MsgRoll"
    Public AppVersion As String = "1.0.1b"
    Public AppCopyright As String = "2011 © BelteZo"
    Public AppDescription As String = "MsgRoll is a simple Windows application that you can use to remind yourself of events that are important to you."
    ''' <summary>
    ''' These strings stay Nothing until some code assigns them. A caller that concatenates them or
    ''' reads their Length should expect that case.
    ''' </summary>
    Public settingsxml0 As String
    Public settingsxml1 As String
    Public settingsxml2 As String
    ''' <summary>
    ''' An Integer field defaults to 0 when nothing assigns it.
    ''' </summary>
    Public n As Integer
    'Messages 0
    Public pBoxArray As PictureBox()
    ''' <summary>
    ''' Like pBoxArray, these arrays are Nothing until code allocates them. Indexing one earlier
    ''' throws NullReferenceException. Arrays that are used together should be given the same bounds
    ''' so that one index refers to matching entries.
    ''' </summary>
    Public dBoxArray As PictureBox()
    Public dLabelArray As Label()
    Public nLabelArray As Label()
    Public mLabelArray As Label()
    Public rBoxArray As PictureBox()
    Public eButtonArray As Button()
    Public dButtonArray As Button()

    ''' <summary>
    ''' InitializeComponent is called first so that the WithEvents fields hold their controls before
    ''' any later constructor code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form is disposed even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization, and other managed objects
            ' must not be touched. components is Nothing when no component was ever added to the
            ' container, so the check prevents a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form release its window handle and child
            ' controls along the same path that was taken here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
